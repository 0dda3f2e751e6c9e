''' <summary>Enumeration which defines the various indexes for the fields in BankAccount. </summary>
Public Enum BankAccountFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrBankAccountId. </summary>
	StrBankAccountId
	''' <summary>StrBankId. </summary>
	StrBankId
	''' <summary>StrBankBranch. </summary>
	StrBankBranch
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>StrAccountNumber. </summary>
	StrAccountNumber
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
