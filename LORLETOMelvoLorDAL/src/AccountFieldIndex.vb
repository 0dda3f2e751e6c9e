''' <summary>Enumeration which defines the various indexes for the fields in Account. </summary>
Public Enum AccountFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>IntIndent. </summary>
	IntIndent
	''' <summary>StrParentAccountId. </summary>
	StrParentAccountId
	''' <summary>StrAlternativeParentAccountId. </summary>
	StrAlternativeParentAccountId
	''' <summary>DecTotalDebit. </summary>
	DecTotalDebit
	''' <summary>DecTotalCredit. </summary>
	DecTotalCredit
	''' <summary>BlnMain. </summary>
	BlnMain
	''' <summary>BlnActive. </summary>
	BlnActive
	''' <summary>IntAccountType. </summary>
	IntAccountType
	''' <summary>IntFinalAccount. </summary>
	IntFinalAccount
	''' <summary>BlnSystemAccount. </summary>
	BlnSystemAccount
	''' <summary>StrSystemAccountType. </summary>
	StrSystemAccountType
	''' <summary>IntSort. </summary>
	IntSort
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
