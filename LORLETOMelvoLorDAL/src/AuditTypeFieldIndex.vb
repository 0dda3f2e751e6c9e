''' <summary>Enumeration which defines the various indexes for the fields in AuditType. </summary>
Public Enum AuditTypeFieldIndex
	''' <summary>Id. </summary>
	Id
	''' <summary>Edescription. </summary>
	Edescription
	''' <summary>Adescription. </summary>
	Adescription
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
