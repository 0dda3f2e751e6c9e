''' <summary>Enumeration which defines the various indexes for the fields in CustomerQuotationDetail. </summary>
Public Enum CustomerQuotationDetailFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerQuotationId. </summary>
	StrCustomerQuotationId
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
	''' <summary>DecDiscount. </summary>
	DecDiscount
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
