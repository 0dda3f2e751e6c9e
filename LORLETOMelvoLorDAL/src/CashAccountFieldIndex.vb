''' <summary>Enumeration which defines the various indexes for the fields in CashAccount. </summary>
Public Enum CashAccountFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrCashAccountId. </summary>
	StrCashAccountId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>DecOpeningBalance. </summary>
	DecOpeningBalance
	''' <summary>DtmOpeningBalanceDate. </summary>
	DtmOpeningBalanceDate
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
