Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity <see cref="CustomerSaleEntity"/></summary>
Public Class CustomerSaleFields
	''' <summary>Creates a new CustomerSaleFields instance.</summary>
	Public Sub New()

	End Sub


	''' <summary>Retrieves the field object to reference the field CntId</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Each getter passes the CustomerSaleFieldIndex member with the property's own name. A
			' mismatched member compiles and silently targets another column. These fields come
			' from the sale index, so they are not interchangeable with the like-named
			' CustomerServiceSaleFields or CustomerSaleDetailFields members.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.CntId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCustomerSaleId</summary>
	Public Shared ReadOnly Property StrCustomerSaleId() As EntityField
		Get
			' CType is a checked narrowing cast. A factory result that is not an EntityField makes
			' this getter throw InvalidCastException instead of returning Nothing, and the same
			' applies to every getter here.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrCustomerSaleId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnPaidFullInCash</summary>
	Public Shared ReadOnly Property BlnPaidFullInCash() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnPaidFullInCash), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnDepositToCashAccount</summary>
	Public Shared ReadOnly Property BlnDepositToCashAccount() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnDepositToCashAccount), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCashAccountId</summary>
	Public Shared ReadOnly Property StrCashAccountId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrCashAccountId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmDate</summary>
	Public Shared ReadOnly Property DtmDate() As EntityField
		Get
			' The class caches no field object. Each read calls the factory anew and returns what
			' it gives.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DtmDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrLpono</summary>
	Public Shared ReadOnly Property StrLpono() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrLpono), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCustomerId</summary>
	Public Shared ReadOnly Property StrCustomerId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrCustomerId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDeliverTo</summary>
	Public Shared ReadOnly Property StrDeliverTo() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrDeliverTo), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrOriginalDocument</summary>
	Public Shared ReadOnly Property StrOriginalDocument() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrOriginalDocument), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrOriginalDocumentType</summary>
	Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrOriginalDocumentType), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrWarehouseId</summary>
	Public Shared ReadOnly Property StrWarehouseId() As EntityField
		Get
			' StrWarehouseId exists here but has no counterpart in CustomerServiceSaleFields.
			' Filter code shared by both sale kinds cannot reference it without branching.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrWarehouseId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrRemarks</summary>
	Public Shared ReadOnly Property StrRemarks() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrRemarks), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecTransactionDiscount</summary>
	Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
		Get
			' Unlike CustomerServiceSaleFields, this class has no DecTransactionAmount next to the
			' discount field. Queries ported from service sales that use that field will not
			' compile against this class.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DecTransactionDiscount), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field IntMaxLineNoDetail</summary>
	Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
		Get
			' IntMaxLineNoDetail appears only in this class among the ones here.
			' CustomerServiceSaleFields has no member of that name to filter or sort on.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.IntMaxLineNoDetail), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnPosted</summary>
	Public Shared ReadOnly Property BlnPosted() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnPosted), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmPostedDate</summary>
	Public Shared ReadOnly Property DtmPostedDate() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DtmPostedDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrGeneralLedgerId</summary>
	Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrGeneralLedgerId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnPickingListComplete</summary>
	Public Shared ReadOnly Property BlnPickingListComplete() As EntityField
		Get
			' BlnPickingListComplete is another field with no counterpart in
			' CustomerServiceSaleFields.
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnPickingListComplete), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmExpectedPaymentDate</summary>
	Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DtmExpectedPaymentDate), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnAllocated</summary>
	Public Shared ReadOnly Property BlnAllocated() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnAllocated), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecAmountAllocated</summary>
	Public Shared ReadOnly Property DecAmountAllocated() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DecAmountAllocated), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnDeposited</summary>
	Public Shared ReadOnly Property BlnDeposited() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnDeposited), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrBankDepositId</summary>
	Public Shared ReadOnly Property StrBankDepositId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrBankDepositId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrSalesEmployeeId</summary>
	Public Shared ReadOnly Property StrSalesEmployeeId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrSalesEmployeeId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field BlnVoid</summary>
	Public Shared ReadOnly Property BlnVoid() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.BlnVoid), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field SintRecVer</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.SintRecVer), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmDateEntered</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.DtmDateEntered), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrUserName</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrUserName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrTerminalName</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrTerminalName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrVer</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleFieldIndex.StrVer), EntityField)
		End Get
	End Property


End Class
End Namespace
