''' <summary>Enumeration which defines the various indexes for the fields in CostCenterAllocation. </summary>
Public Enum CostCenterAllocationFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>StrTransactionId. </summary>
	StrTransactionId
	''' <summary>IntTransactionLineNo. </summary>
	IntTransactionLineNo
	''' <summary>StrCostCenterId. </summary>
	StrCostCenterId
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>DecAmount. </summary>
	DecAmount
	''' <summary>IntAmountType. </summary>
	IntAmountType
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
