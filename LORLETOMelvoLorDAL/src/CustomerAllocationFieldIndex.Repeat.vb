''' <summary>Enumeration which defines the various indexes for the fields in CustomerAllocation. </summary>
Public Enum CustomerAllocationFieldIndex
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>DtmTrxDate. </summary>
	DtmTrxDate
	''' <summary>StrTrxNo. </summary>
	StrTrxNo
	''' <summary>DecTrxAmount. </summary>
	DecTrxAmount
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>DecAmountAllocated. </summary>
	DecAmountAllocated
	''' <summary>BlnAllocated. </summary>
	BlnAllocated
	''' <summary>StrTrxAllocation. </summary>
	StrTrxAllocation
	''' <summary>BlnPaidFullInCash. </summary>
	BlnPaidFullInCash
	''' <summary>StrTransactionTypeEn. </summary>
	StrTransactionTypeEn
	''' <summary>StrTransactionTypeAr. </summary>
	StrTransactionTypeAr
	''' <summary>StrCompanyNameEn. </summary>
	StrCompanyNameEn
	''' <summary>StrCompanyNameAr. </summary>
	StrCompanyNameAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
