''' <summary>Enumeration which defines the various indexes for the fields in CustomerAssetSaleDetail. </summary>
Public Enum CustomerAssetSaleDetailFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerAssetSaleId. </summary>
	StrCustomerAssetSaleId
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
	''' <summary>DecSalesPrice. </summary>
	DecSalesPrice
	''' <summary>DecCostPrice. </summary>
	DecCostPrice
	''' <summary>DecDiscount. </summary>
	DecDiscount
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
