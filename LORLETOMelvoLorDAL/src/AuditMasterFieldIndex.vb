''' <summary>Enumeration which defines the various indexes for the fields in AuditMaster. </summary>
Public Enum AuditMasterFieldIndex
	''' <summary>TrxId. </summary>
	TrxId
	''' <summary>ScreenNameE. </summary>
	ScreenNameE
	''' <summary>ScreenNameA. </summary>
	ScreenNameA
	''' <summary>ScreenId. </summary>
	ScreenId
	''' <summary>TrxType. </summary>
	TrxType
	''' <summary>TrxDate. </summary>
	TrxDate
	''' <summary>UserId. </summary>
	UserId
	''' <summary>MachineId. </summary>
	MachineId
	''' <summary>SourceTrxId. </summary>
	SourceTrxId
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
