''' <summary>Enumeration which defines the various indexes for the fields in CompanyPreference. </summary>
Public Enum CompanyPreferenceFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCompanyNameEn. </summary>
	StrCompanyNameEn
	''' <summary>StrCompanyNameAr. </summary>
	StrCompanyNameAr
	''' <summary>StrAddress. </summary>
	StrAddress
	''' <summary>StrAccountSegmentOneFormat. </summary>
	StrAccountSegmentOneFormat
	''' <summary>StrAccountSegmentTwoFormat. </summary>
	StrAccountSegmentTwoFormat
	''' <summary>StrAccountSegmentThreeFormat. </summary>
	StrAccountSegmentThreeFormat
	''' <summary>StrAccountSegmentFourFormat. </summary>
	StrAccountSegmentFourFormat
	''' <summary>StrAccountSegmentFiveFormat. </summary>
	StrAccountSegmentFiveFormat
	''' <summary>StrAccountSegmentSixFormat. </summary>
	StrAccountSegmentSixFormat
	''' <summary>StrTransactionPrefix. </summary>
	StrTransactionPrefix
	''' <summary>StrTransactionNumberFormat. </summary>
	StrTransactionNumberFormat
	''' <summary>StrTransactionSuffix. </summary>
	StrTransactionSuffix
	''' <summary>StrDefaultCurrencyId. </summary>
	StrDefaultCurrencyId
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
