''' <summary>Enumeration which defines the various indexes for the fields in CustomerDeliveryNoteDetail. </summary>
Public Enum CustomerDeliveryNoteDetailFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerDeliveryNoteId. </summary>
	StrCustomerDeliveryNoteId
	''' <summary>IntLineNo. </summary>
	IntLineNo
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrProductId. </summary>
	StrProductId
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
