''' <summary>Enumeration which defines the various indexes for the fields in AssetStatus. </summary>
Public Enum AssetStatusFieldIndex
	''' <summary>IntAssetStatusId. </summary>
	IntAssetStatusId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
