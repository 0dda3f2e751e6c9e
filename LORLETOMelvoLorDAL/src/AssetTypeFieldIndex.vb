''' <summary>Enumeration which defines the various indexes for the fields in AssetType. </summary>
Public Enum AssetTypeFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrAssetTypeId. </summary>
	StrAssetTypeId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>IntDepreciationPeriod. </summary>
	IntDepreciationPeriod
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
