''' <summary>Enumeration which defines the various indexes for the fields in CustomerDebtAging. </summary>
Public Enum CustomerDebtAgingFieldIndex
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>StrCompanyNameEn. </summary>
	StrCompanyNameEn
	''' <summary>StrCompanyNameAr. </summary>
	StrCompanyNameAr
	''' <summary>ThirtyOneToSixty. </summary>
	ThirtyOneToSixty
	''' <summary>ZeroToThirty. </summary>
	ZeroToThirty
	''' <summary>SixtyOneToNinety. </summary>
	SixtyOneToNinety
	''' <summary>NinetyOneToOneTwenty. </summary>
	NinetyOneToOneTwenty
	''' <summary>GreaterThanOneTwenty. </summary>
	GreaterThanOneTwenty
	''' <summary>TotalOutstanding. </summary>
	TotalOutstanding
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
