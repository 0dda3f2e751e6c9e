''' <summary>Enumeration which defines the various indexes for the fields in Currency. </summary>
Public Enum CurrencyFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCurrencyId. </summary>
	StrCurrencyId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>DblExchangeRate. </summary>
	DblExchangeRate
	''' <summary>DblBuy. </summary>
	DblBuy
	''' <summary>DblSell. </summary>
	DblSell
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrSymbol. </summary>
	StrSymbol
	''' <summary>IntDecimalDigits. </summary>
	IntDecimalDigits
	''' <summary>StrMemo. </summary>
	StrMemo
	''' <summary>BlnLocalCurrency. </summary>
	BlnLocalCurrency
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
