''' <summary>Enumeration which defines the various indexes for the fields in BenefitType. </summary>
Public Enum BenefitTypeFieldIndex
	''' <summary>IntBenefitTypeId. </summary>
	IntBenefitTypeId
	''' <summary>StrBenefitTypeEn. </summary>
	StrBenefitTypeEn
	''' <summary>StrBenefittTypeAr. </summary>
	StrBenefittTypeAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
