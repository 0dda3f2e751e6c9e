''' <summary>Enumeration which defines the various indexes for the fields in AssetDepreciation. </summary>
Public Enum AssetDepreciationFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetDepreciationId. </summary>
	StrAssetDepreciationId
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrAssetId. </summary>
	StrAssetId
	''' <summary>DtmDepreciateUntil. </summary>
	DtmDepreciateUntil
	''' <summary>DecDepreciationValue. </summary>
	DecDepreciationValue
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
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
