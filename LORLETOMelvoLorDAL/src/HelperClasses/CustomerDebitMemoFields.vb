Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory

Namespace HelperClasses
	''' <summary>Field Creation Class for entity CustomerDebitMemoEntity</summary>
	Public Class CustomerDebitMemoFields
		''' <summary>Creates a new CustomerDebitMemoFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the CustomerDebitMemoFieldIndex.CntId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Cnt_id</returns>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Create is called unqualified through the EntityFieldFactory import and its
				' result is cast with CType. A return that is not an EntityField raises
				' InvalidCastException when the property is read. Each read calls Create again,
				' since nothing is stored in a shared field.
				Return CType(Create(CustomerDebitMemoFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_debit_memo_id</returns>
		Public Shared ReadOnly Property StrCustomerDebitMemoId() As EntityField
			Get
				' The property name and the CustomerDebitMemoFieldIndex member must stay paired.
				' Callers select columns by property name, so a mismatch would still compile and
				' target another column.
				Return CType(Create(CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DtmDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date</returns>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrCustomerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_id</returns>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_debit_memo_purpose_id</returns>
		Public Shared ReadOnly Property StrDebitMemoPurposeId() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrCurrencyId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_currency_id</returns>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DecExchangeRate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_exchange_rate</returns>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DecAmountRate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_rate</returns>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DecAmount field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount</returns>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				' CustomerCreditMemoFields has members with the same names from StrCustomerId
				' through StrVer, including DecAmount. This one is built from
				' CustomerDebitMemoFieldIndex, so a filter made with it applies only to the debit
				' memo entity.
				Return CType(Create(CustomerDebitMemoFieldIndex.DecAmount), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrRemarks field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_remarks</returns>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.BlnPosted field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_posted</returns>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DtmPostedDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_posted_date</returns>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrGeneralLedgerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_general_ledger_id</returns>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.BlnReconciled field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_reconciled</returns>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DecAmountReconciled field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_reconciled</returns>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				' DecAmountReconciled and DecAmountAllocated are separate columns from DecAmount,
				' each with its own Bln flag. Filtering on the flag does not restrict the amount
				' field, so a query that needs both must name both.
				Return CType(Create(CustomerDebitMemoFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.BlnAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_allocated</returns>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DecAmountAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_allocated</returns>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.BlnVoid field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_void</returns>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.SintRecVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Sint_rec_ver</returns>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer through StrVer share their names with the same properties in the
				' asset sale and credit memo field classes. They are not interchangeable, because
				' each is built from this entity's own index.
				Return CType(Create(CustomerDebitMemoFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.DtmDateEntered field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date_entered</returns>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrUserName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_user_name</returns>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrTerminalName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_terminal_name</returns>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerDebitMemoFieldIndex.StrVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_ver</returns>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(Create(CustomerDebitMemoFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class

End Namespace
