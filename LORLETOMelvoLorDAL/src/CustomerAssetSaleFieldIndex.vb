''' <summary>Enumeration which defines the various indexes for the fields in CustomerAssetSale. </summary>
Public Enum CustomerAssetSaleFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerAssetSaleId. </summary>
	StrCustomerAssetSaleId
	''' <summary>BlnPaidFullInCash. </summary>
	BlnPaidFullInCash
	''' <summary>BlnDepositToCashAccount. </summary>
	BlnDepositToCashAccount
	''' <summary>StrCashAccountId. </summary>
	StrCashAccountId
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrLpono. </summary>
	StrLpono
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>StrDeliverTo. </summary>
	StrDeliverTo
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>StrWarehouseId. </summary>
	StrWarehouseId
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>DecTransactionDiscount. </summary>
	DecTransactionDiscount
	''' <summary>IntMaxLineNoDetail. </summary>
	IntMaxLineNoDetail
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
	''' <summary>BlnPickingListComplete. </summary>
	BlnPickingListComplete
	''' <summary>DtmExpectedPaymentDate. </summary>
	DtmExpectedPaymentDate
	''' <summary>BlnAllocated. </summary>
	BlnAllocated
	''' <summary>DecAmountAllocated. </summary>
	DecAmountAllocated
	''' <summary>BlnDeposited. </summary>
	BlnDeposited
	''' <summary>StrBankDepositId. </summary>
	StrBankDepositId
	''' <summary>StrSalesEmployeeId. </summary>
	StrSalesEmployeeId
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>SintRecVer. </summary>
	SintRecVer
	''' <summary>DtmDateEntered. </summary>
	DtmDateEntered
	''' <summary>StrUserName. </summary>
	StrUserName
	''' <summary>StrTerminalName. </summary>
	StrTerminalName
	''' <summary>StrVer. </summary>
	StrVer
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
