''' <summary>Enumeration which defines the various indexes for the fields in AuditDetail. </summary>
Public Enum AuditDetailFieldIndex
	''' <summary>AutoId. </summary>
	AutoId
	''' <summary>SerialNo. </summary>
	SerialNo
	''' <summary>TrxId. </summary>
	TrxId
	''' <summary>FieldName. </summary>
	FieldName
	''' <summary>OldValue. </summary>
	OldValue
	''' <summary>NewValue. </summary>
	NewValue
	''' <summary>ReferenceId. </summary>
	ReferenceId
	''' <summary>TableName. </summary>
	TableName
	''' <summary>TrxType. </summary>
	TrxType
	''' <summary>SourceTable. </summary>
	SourceTable
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
