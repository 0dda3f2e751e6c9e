''' <summary>Enumeration which defines the various indexes for the fields in Asset. </summary>
Public Enum AssetFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetId. </summary>
	StrAssetId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>StrShortCode. </summary>
	StrShortCode
	''' <summary>StrLocationId. </summary>
	StrLocationId
	''' <summary>StrAssetTypeId. </summary>
	StrAssetTypeId
	''' <summary>DtmDateAcquired. </summary>
	DtmDateAcquired
	''' <summary>DtmDateRetired. </summary>
	DtmDateRetired
	''' <summary>StrManufacturerId. </summary>
	StrManufacturerId
	''' <summary>StrSerialNumber. </summary>
	StrSerialNumber
	''' <summary>StrModelNumber. </summary>
	StrModelNumber
	''' <summary>StrVendorId. </summary>
	StrVendorId
	''' <summary>DecAcquisitionCost. </summary>
	DecAcquisitionCost
	''' <summary>DecResidualValue. </summary>
	DecResidualValue
	''' <summary>DecCurrentCost. </summary>
	DecCurrentCost
	''' <summary>DtmLastDepreciatedDate. </summary>
	DtmLastDepreciatedDate
	''' <summary>IntAssetStatusId. </summary>
	IntAssetStatusId
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
	''' <summary>StrRemarks. </summary>
	StrRemarks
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
