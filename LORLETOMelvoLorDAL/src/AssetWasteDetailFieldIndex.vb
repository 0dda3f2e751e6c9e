''' <summary>Enumeration which defines the various indexes for the fields in AssetWasteDetail. </summary>
Public Enum AssetWasteDetailFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetWasteId. </summary>
	StrAssetWasteId
	''' <summary>IntLineNo. </summary>
	IntLineNo
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrAssetId. </summary>
	StrAssetId
	''' <summary>StrUnitAbbreviation. </summary>
	StrUnitAbbreviation
	''' <summary>DecQty. </summary>
	DecQty
	''' <summary>DecCostPrice. </summary>
	DecCostPrice
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
