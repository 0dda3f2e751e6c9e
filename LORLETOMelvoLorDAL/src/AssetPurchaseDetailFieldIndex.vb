''' <summary>Enumeration which defines the various indexes for the fields in AssetPurchaseDetail. </summary>
Public Enum AssetPurchaseDetailFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetPurchaseId. </summary>
	StrAssetPurchaseId
	''' <summary>IntLineNo. </summary>
	IntLineNo
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrSerial. </summary>
	StrSerial
	''' <summary>StrAssetId. </summary>
	StrAssetId
	''' <summary>StrUnitAbbreviation. </summary>
	StrUnitAbbreviation
	''' <summary>DecQty. </summary>
	DecQty
	''' <summary>DecForeignCurrencyCost. </summary>
	DecForeignCurrencyCost
	''' <summary>DecCost. </summary>
	DecCost
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
