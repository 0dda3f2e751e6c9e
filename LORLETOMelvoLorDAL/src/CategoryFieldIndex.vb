''' <summary>Enumeration which defines the various indexes for the fields in Category. </summary>
Public Enum CategoryFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrCategory. </summary>
	StrCategory
	''' <summary>StrCategoryAbbreviation. </summary>
	StrCategoryAbbreviation
	''' <summary>SintRecVer. </summary>
	SintRecVer
	''' <summary>DtmDateEntered. </summary>
	DtmDateEntered
	''' <summary>StrUserName. </summary>
	StrUserName
	''' <summary>StrTerminalName. </summary>
	StrTerminalName
	''' <summary>StrVer. </summary>
	StrVer
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
