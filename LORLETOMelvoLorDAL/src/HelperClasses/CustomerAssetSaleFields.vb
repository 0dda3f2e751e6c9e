Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory

Namespace HelperClasses
	''' <summary>Field Creation Class for entity CustomerAssetSaleEntity</summary>
	Public Class CustomerAssetSaleFields
		''' <summary>Creates a new CustomerAssetSaleFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the CustomerAssetSaleFieldIndex.CntId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Cnt_id</returns>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Create is reached unqualified through the EntityFieldFactory import, so another
				' imported type or module that also exposes a Create would make this name
				' ambiguous and stop the build. CType turns a return that is not an EntityField
				' into an InvalidCastException when the property is read, not at compile time.
				' Every property below has the same shape.
				Return CType(Create(CustomerAssetSaleFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrCustomerAssetSaleId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_asset_sale_id</returns>
		Public Shared ReadOnly Property StrCustomerAssetSaleId() As EntityField
			Get
				' Nothing is cached here. Each read of a property calls Create again, so code that
				' must reuse or compare one field object should read the property once into a
				' local.
				Return CType(Create(CustomerAssetSaleFieldIndex.StrCustomerAssetSaleId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnPaidFullInCash field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_paid_full_in_cash</returns>
		Public Shared ReadOnly Property BlnPaidFullInCash() As EntityField
			Get
				' Query code picks columns by property name, so the property name and the index
				' member it passes must stay paired. A mismatch still compiles and quietly filters
				' or sorts on the other column.
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnPaidFullInCash), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnDepositToCashAccount field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_deposit_to_cash_account</returns>
		Public Shared ReadOnly Property BlnDepositToCashAccount() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnDepositToCashAccount), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrCashAccountId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_cash_account_id</returns>
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrCashAccountId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DtmDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date</returns>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrLpono field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_lpono</returns>
		Public Shared ReadOnly Property StrLpono() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrLpono), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrCustomerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_id</returns>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				' StrCustomerId also appears in CustomerCreditMemoFields and
				' CustomerDebitMemoFields. Each version is built from its own entity's index, so a
				' condition that spans a sale and a memo needs one field from each class, not the
				' same one twice.
				Return CType(Create(CustomerAssetSaleFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrDeliverTo field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_deliver_to</returns>
		Public Shared ReadOnly Property StrDeliverTo() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrDeliverTo), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrOriginalDocument field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_original_document</returns>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrOriginalDocumentType field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_original_document_type</returns>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrWarehouseId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_warehouse_id</returns>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrRemarks field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_remarks</returns>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DecTransactionDiscount field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_transaction_discount</returns>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				' DecTransactionDiscount is a header-level column. Discounts per line come from
				' CustomerAssetSaleDetailFields.DecDiscount, a separate field on the detail
				' entity.
				Return CType(Create(CustomerAssetSaleFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.IntMaxLineNoDetail field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Int_max_line_no_detail</returns>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnPosted field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_posted</returns>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DtmPostedDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_posted_date</returns>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrGeneralLedgerId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_general_ledger_id</returns>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnPickingListComplete field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_picking_list_complete</returns>
		Public Shared ReadOnly Property BlnPickingListComplete() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnPickingListComplete), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DtmExpectedPaymentDate field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_expected_payment_date</returns>
		Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.DtmExpectedPaymentDate), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_allocated</returns>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DecAmountAllocated field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_amount_allocated</returns>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnDeposited field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_deposited</returns>
		Public Shared ReadOnly Property BlnDeposited() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnDeposited), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrBankDepositId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_bank_deposit_id</returns>
		Public Shared ReadOnly Property StrBankDepositId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrBankDepositId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrSalesEmployeeId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_sales_employee_id</returns>
		Public Shared ReadOnly Property StrSalesEmployeeId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrSalesEmployeeId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.BlnVoid field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Bln_void</returns>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.SintRecVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Sint_rec_ver</returns>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The properties from SintRecVer down to StrVer carry the same names in both memo
				' field classes. They are still distinct fields tied to different indexes, so one
				' taken from this class cannot stand in for a memo's column.
				Return CType(Create(CustomerAssetSaleFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.DtmDateEntered field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dtm_date_entered</returns>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrUserName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_user_name</returns>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrTerminalName field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_terminal_name</returns>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleFieldIndex.StrVer field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_ver</returns>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class

End Namespace
