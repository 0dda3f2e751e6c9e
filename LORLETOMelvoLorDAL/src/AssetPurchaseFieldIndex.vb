''' <summary>Enumeration which defines the various indexes for the fields in AssetPurchase. </summary>
Public Enum AssetPurchaseFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetPurchaseId. </summary>
	StrAssetPurchaseId
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrVendorId. </summary>
	StrVendorId
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>StrCurrencyId. </summary>
	StrCurrencyId
	''' <summary>DecExchangeRate. </summary>
	DecExchangeRate
	''' <summary>DecExchangeFactor. </summary>
	DecExchangeFactor
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>StrWarehouseId. </summary>
	StrWarehouseId
	''' <summary>StrVendorAssetPurchaseNumber. </summary>
	StrVendorAssetPurchaseNumber
	''' <summary>DecOtherExpenses. </summary>
	DecOtherExpenses
	''' <summary>DecTransactionDiscount. </summary>
	DecTransactionDiscount
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
	''' <summary>DtmExpectedPaymentDate. </summary>
	DtmExpectedPaymentDate
	''' <summary>BlnAllocated. </summary>
	BlnAllocated
	''' <summary>DecAmountAllocated. </summary>
	DecAmountAllocated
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
