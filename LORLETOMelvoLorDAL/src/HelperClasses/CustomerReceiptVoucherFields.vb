' Gives callers one shared read-only EntityField for each of the thirty-one columns of
' CustomerReceiptVoucherEntity, for use in queries without an entity instance. Every getter
' follows the same two steps: it passes the CustomerReceiptVoucherFieldIndex member that has the
' property's name to EntityFieldFactory.Create, then casts the result to EntityField. No getter
' reads or changes shared data, so calls need no particular order. The class only names fields, so
' any rule linking one column's value to another's has to be enforced by the code that writes the
' entity.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses

	''' <summary>Field Creation Class for entity CustomerReceiptVoucherEntity. </summary>
	Public Class CustomerReceiptVoucherFields
		Public Shared ReadOnly Property CntId as EntityField
			Get
				' If the factory returns a type other than EntityField, CType raises
				' InvalidCastException here. The same applies to every other getter in this class.
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.CntId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerReceiptVoucherId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrCustomerReceiptVoucherId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property IntPaymentTypeId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId), EntityField)
			End Get
		End Property
		''' <summary>
		''' The class does not tie this flag to StrCashAccountId below. A flag and an account id
		''' that disagree pass through these properties unchecked.
		''' </summary>
		Public Shared ReadOnly Property BlnDepositToCashAccount as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnDepositToCashAccount), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCashAccountId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrCashAccountId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmDate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property
		''' <summary>
		''' The currency, exchange rate and amount fields are returned independently. No conversion
		''' or arithmetic between them happens in this class.
		''' </summary>
		Public Shared ReadOnly Property StrCurrencyId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecExchangeRate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecAmountRate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecAmount as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DecAmount), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrChequeNo as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrChequeNo), EntityField)
			End Get
		End Property
		''' <summary>
		''' The cheque fields are plain fields like the rest. Nothing here makes them required or
		''' empty depending on the payment type.
		''' </summary>
		Public Shared ReadOnly Property DtmChequeDate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DtmChequeDate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrBankId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrBankId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrBankAccountId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrRemarks as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		''' <summary>
		''' BlnPosted, DtmPostedDate and StrGeneralLedgerId are separate fields. Setting one does
		''' not set the others through these properties.
		''' </summary>
		Public Shared ReadOnly Property BlnPosted as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmPostedDate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrGeneralLedgerId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>
		''' The reconciled, allocated and deposited flags each sit beside a related amount or id.
		''' The class keeps no rule linking a flag to its partner.
		''' </summary>
		Public Shared ReadOnly Property BlnReconciled as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecAmountReconciled as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property BlnAllocated as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecAmountAllocated as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property BlnDeposited as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnDeposited), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrBankDepositId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrBankDepositId), EntityField)
			End Get
		End Property
		''' <summary>
		''' A void flag is just another field here. Filtering void rows out of a query is left to
		''' whoever builds the predicate with it.
		''' </summary>
		Public Shared ReadOnly Property BlnVoid as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>
		''' The last five properties carry the same names as the trailing properties of
		''' CustomerReturnFields. Shared query code can therefore use the same names for both, but
		''' each class still draws on its own index enum.
		''' </summary>
		Public Shared ReadOnly Property SintRecVer as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmDateEntered as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrUserName as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrTerminalName as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>
		''' Each read creates its field by calling the factory again, since nothing is cached.
		''' Adding a column means adding both an index member and a getter in this same form.
		''' </summary>
		Public Shared ReadOnly Property StrVer as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReceiptVoucherFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
