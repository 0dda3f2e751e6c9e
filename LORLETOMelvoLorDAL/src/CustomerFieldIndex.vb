''' <summary>Enumeration which defines the various indexes for the fields in Customer. </summary>
Public Enum CustomerFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>StrCompanyNameEn. </summary>
	StrCompanyNameEn
	''' <summary>StrCompanyNameAr. </summary>
	StrCompanyNameAr
	''' <summary>StrContactName. </summary>
	StrContactName
	''' <summary>StrAddress. </summary>
	StrAddress
	''' <summary>StrPobox. </summary>
	StrPobox
	''' <summary>StrPostalCode. </summary>
	StrPostalCode
	''' <summary>StrCountry. </summary>
	StrCountry
	''' <summary>StrJobTitle. </summary>
	StrJobTitle
	''' <summary>StrDepartment. </summary>
	StrDepartment
	''' <summary>StrTelephone. </summary>
	StrTelephone
	''' <summary>StrFacsimile. </summary>
	StrFacsimile
	''' <summary>StrMobile. </summary>
	StrMobile
	''' <summary>StrPager. </summary>
	StrPager
	''' <summary>StrEmail. </summary>
	StrEmail
	''' <summary>StrWebPage. </summary>
	StrWebPage
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>IntPriceLevel. </summary>
	IntPriceLevel
	''' <summary>BlnCreditCustomer. </summary>
	BlnCreditCustomer
	''' <summary>BlnBlackList. </summary>
	BlnBlackList
	''' <summary>BlnActive. </summary>
	BlnActive
	''' <summary>StrAccountId. </summary>
	StrAccountId
	''' <summary>StrWarehouseId. </summary>
	StrWarehouseId
	''' <summary>DecOpeningBalance. </summary>
	DecOpeningBalance
	''' <summary>DtmOpeningBalanceDate. </summary>
	DtmOpeningBalanceDate
	''' <summary>BlnAllocated. </summary>
	BlnAllocated
	''' <summary>DecAmountAllocated. </summary>
	DecAmountAllocated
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
