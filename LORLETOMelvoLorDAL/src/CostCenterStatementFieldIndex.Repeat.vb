''' <summary>Enumeration which defines the various indexes for the fields in CostCenterStatement. </summary>
Public Enum CostCenterStatementFieldIndex
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrTransactionId. </summary>
	StrTransactionId
	''' <summary>IntTransactionLineNo. </summary>
	IntTransactionLineNo
	''' <summary>StrCostCenterId. </summary>
	StrCostCenterId
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>DecAmount. </summary>
	DecAmount
	''' <summary>IntAmountType. </summary>
	IntAmountType
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>StrTransactionTypeEn. </summary>
	StrTransactionTypeEn
	''' <summary>StrTransactionTypeAr. </summary>
	StrTransactionTypeAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
