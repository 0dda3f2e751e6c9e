''' <summary>Enumeration which defines the various indexes for the fields in Bank. </summary>
Public Enum BankFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrBankId. </summary>
	StrBankId
	''' <summary>StrBankNameEn. </summary>
	StrBankNameEn
	''' <summary>StrBankNameAr. </summary>
	StrBankNameAr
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
