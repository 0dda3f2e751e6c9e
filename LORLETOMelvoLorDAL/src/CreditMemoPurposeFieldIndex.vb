''' <summary>Enumeration which defines the various indexes for the fields in CreditMemoPurpose. </summary>
Public Enum CreditMemoPurposeFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrCreditMemoPurposeId. </summary>
	StrCreditMemoPurposeId
	''' <summary>StrCreditMemoFor. </summary>
	StrCreditMemoFor
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>StrAccountId. </summary>
	StrAccountId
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
