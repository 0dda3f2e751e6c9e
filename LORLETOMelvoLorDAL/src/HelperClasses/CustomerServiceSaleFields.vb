Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity <see cref="CustomerServiceSaleEntity"/></summary>
Public Class CustomerServiceSaleFields
	''' <summary>Creates a new CustomerServiceSaleFields instance.</summary>
	Public Sub New()

	End Sub


	''' <summary>Retrieves the field object to reference the field CntId</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Each getter passes the CustomerServiceSaleFieldIndex member named like the property.
			' A wrong member compiles and quietly filters or sorts on a different column. These
			' fields are built from the service-sale index, so they cannot stand in for the
			' like-named CustomerSaleFields members in a predicate on the other entity.
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.CntId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCustomerServiceSaleId</summary>
	Public Shared ReadOnly Property StrCustomerServiceSaleId() As EntityField
		Get
			' CType is a checked cast. If the factory returns something other than an EntityField,
			' this getter throws InvalidCastException rather than yielding Nothing, and so does
			' every other getter in the class.
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrCustomerServiceSaleId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnPaidFullInCash</summary>
	Public Shared ReadOnly Property BlnPaidFullInCash() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnPaidFullInCash), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnDepositToCashAccount</summary>
	Public Shared ReadOnly Property BlnDepositToCashAccount() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnDepositToCashAccount), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCashAccountId</summary>
	Public Shared ReadOnly Property StrCashAccountId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrCashAccountId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmDate</summary>
	Public Shared ReadOnly Property DtmDate() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DtmDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrLpono</summary>
	Public Shared ReadOnly Property StrLpono() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrLpono), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCustomerId</summary>
	Public Shared ReadOnly Property StrCustomerId() As EntityField
		Get
			' No field object is cached in this class. Every property read goes back to the
			' factory and hands its result straight to the caller.
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrCustomerId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDeliverTo</summary>
	Public Shared ReadOnly Property StrDeliverTo() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrDeliverTo), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrOriginalDocument</summary>
	Public Shared ReadOnly Property StrOriginalDocument() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrOriginalDocument), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrOriginalDocumentType</summary>
	Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrOriginalDocumentType), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrRemarks</summary>
	Public Shared ReadOnly Property StrRemarks() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrRemarks), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecTransactionDiscount</summary>
	Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DecTransactionDiscount), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecTransactionAmount</summary>
	Public Shared ReadOnly Property DecTransactionAmount() As EntityField
		Get
			' CustomerSaleFields exposes no DecTransactionAmount. Code that builds one filter or
			' sort for both sale kinds can only rely on fields both classes define.
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DecTransactionAmount), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnPosted</summary>
	Public Shared ReadOnly Property BlnPosted() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnPosted), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmPostedDate</summary>
	Public Shared ReadOnly Property DtmPostedDate() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DtmPostedDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrGeneralLedgerId</summary>
	Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrGeneralLedgerId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmExpectedPaymentDate</summary>
	Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DtmExpectedPaymentDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnAllocated</summary>
	Public Shared ReadOnly Property BlnAllocated() As EntityField
		Get
			' CustomerServiceSaleFields lacks StrWarehouseId, IntMaxLineNoDetail and
			' BlnPickingListComplete, which CustomerSaleFields has. A shared query that names any
			' of those must branch on the sale kind.
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnAllocated), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecAmountAllocated</summary>
	Public Shared ReadOnly Property DecAmountAllocated() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DecAmountAllocated), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnDeposited</summary>
	Public Shared ReadOnly Property BlnDeposited() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnDeposited), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrBankDepositId</summary>
	Public Shared ReadOnly Property StrBankDepositId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrBankDepositId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrSalesEmployeeId</summary>
	Public Shared ReadOnly Property StrSalesEmployeeId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrSalesEmployeeId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnVoid</summary>
	Public Shared ReadOnly Property BlnVoid() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.BlnVoid), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field SintRecVer</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.SintRecVer), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmDateEntered</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.DtmDateEntered), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrUserName</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrUserName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrTerminalName</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrTerminalName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrVer</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerServiceSaleFieldIndex.StrVer), EntityField)
		End Get
	End Property


End Class
End Namespace
