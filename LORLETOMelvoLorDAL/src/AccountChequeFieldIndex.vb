''' <summary>Enumeration which defines the various indexes for the fields in AccountCheque. </summary>
Public Enum AccountChequeFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrChequeId. </summary>
	StrChequeId
	''' <summary>StrBankAccountId. </summary>
	StrBankAccountId
	''' <summary>StrChequeNumber. </summary>
	StrChequeNumber
	''' <summary>StrPaidTo. </summary>
	StrPaidTo
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>StrTransactionId. </summary>
	StrTransactionId
	''' <summary>DecAmount. </summary>
	DecAmount
	''' <summary>BlnUsed. </summary>
	BlnUsed
	''' <summary>BlnVoid. </summary>
	BlnVoid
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
