''' <summary>Enumeration which defines the various indexes for the fields in Audit. </summary>
Public Enum AuditFieldIndex
	''' <summary>AutoId. </summary>
	AutoId
	''' <summary>TrxNo. </summary>
	TrxNo
	''' <summary>UserId. </summary>
	UserId
	''' <summary>UserName. </summary>
	UserName
	''' <summary>SourceTrxId. </summary>
	SourceTrxId
	''' <summary>TrxDate. </summary>
	TrxDate
	''' <summary>ComputerName. </summary>
	ComputerName
	''' <summary>ScreenId. </summary>
	ScreenId
	''' <summary>ScreenNameA. </summary>
	ScreenNameA
	''' <summary>ScreenNameE. </summary>
	ScreenNameE
	''' <summary>SerialNo. </summary>
	SerialNo
	''' <summary>FieldName. </summary>
	FieldName
	''' <summary>TrxType. </summary>
	TrxType
	''' <summary>TrxTypeE. </summary>
	TrxTypeE
	''' <summary>TrxTypeA. </summary>
	TrxTypeA
	''' <summary>OldValueE. </summary>
	OldValueE
	''' <summary>OldValueA. </summary>
	OldValueA
	''' <summary>NewValueE. </summary>
	NewValueE
	''' <summary>NewValueA. </summary>
	NewValueA
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
