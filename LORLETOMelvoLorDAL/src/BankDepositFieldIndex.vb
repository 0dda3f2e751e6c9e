''' <summary>Enumeration which defines the various indexes for the fields in BankDeposit. </summary>
Public Enum BankDepositFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrBankDepositId. </summary>
	StrBankDepositId
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrCurrencyId. </summary>
	StrCurrencyId
	''' <summary>DecExchangeRate. </summary>
	DecExchangeRate
	''' <summary>DecAmountRate. </summary>
	DecAmountRate
	''' <summary>DecAmount. </summary>
	DecAmount
	''' <summary>StrBankAccountId. </summary>
	StrBankAccountId
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>IntMaxLineNoDetail. </summary>
	IntMaxLineNoDetail
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
	''' <summary>BlnReconciled. </summary>
	BlnReconciled
	''' <summary>DecAmountReconciled. </summary>
	DecAmountReconciled
	''' <summary>BlnAllocated. </summary>
	BlnAllocated
	''' <summary>DecAmountAllocated. </summary>
	DecAmountAllocated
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
