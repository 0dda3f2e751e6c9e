Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory

Namespace HelperClasses
	''' <summary>Field Creation Class for entity CustomerCreditMemoEntity</summary>
	Public Class CustomerCreditMemoFields
		''' <summary>Creates a new CustomerCreditMemoFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the CustomerCreditMemoFieldIndex.CntId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Cnt_id</returns>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Create is called unqualified through the EntityFieldFactory import and its
				' result is cast with CType. A return that is not an EntityField raises
				' InvalidCastException when the property is read. Each read calls Create again,
				' since nothing is stored in a shared field.
				Return CType(Create(CustomerCreditMemoFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrCustomerCreditMemoId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_credit_memo_id</returns>
		Public Shared ReadOnly Property StrCustomerCreditMemoId() As EntityField
			Get
				' The property name and the CustomerCreditMemoFieldIndex member must stay paired.
				' Callers select columns by property name, so a mismatch would still compile and
				' target another column.
				Return CType(Create(CustomerCreditMemoFieldIndex.StrCustomerCreditMemoId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DtmDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date</returns>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrCustomerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_id</returns>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_credit_memo_purpose_id</returns>
		Public Shared ReadOnly Property StrCreditMemoPurposeId() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrCurrencyId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_currency_id</returns>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DecExchangeRate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_exchange_rate</returns>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DecAmountRate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_rate</returns>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DecAmount field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount</returns>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				' CustomerDebitMemoFields has members with the same names from StrCustomerId
				' through StrVer, including DecAmount. This one is built from
				' CustomerCreditMemoFieldIndex, so a filter made with it applies only to the
				' credit memo entity.
				Return CType(Create(CustomerCreditMemoFieldIndex.DecAmount), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrRemarks field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_remarks</returns>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.BlnPosted field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_posted</returns>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DtmPostedDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_posted_date</returns>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrGeneralLedgerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_general_ledger_id</returns>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.BlnReconciled field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_reconciled</returns>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DecAmountReconciled field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_reconciled</returns>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				' DecAmountReconciled and DecAmountAllocated are separate columns from DecAmount,
				' each with its own Bln flag. Filtering on the flag does not restrict the amount
				' field, so a query that needs both must name both.
				Return CType(Create(CustomerCreditMemoFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.BlnAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_allocated</returns>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DecAmountAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_allocated</returns>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.BlnVoid field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_void</returns>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.SintRecVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Sint_rec_ver</returns>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer through StrVer share their names with the same properties in the
				' asset sale and debit memo field classes. They are not interchangeable, because
				' each is built from this entity's own index.
				Return CType(Create(CustomerCreditMemoFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.DtmDateEntered field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date_entered</returns>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrUserName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_user_name</returns>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrTerminalName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_terminal_name</returns>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerCreditMemoFieldIndex.StrVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_ver</returns>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(Create(CustomerCreditMemoFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class

End Namespace
