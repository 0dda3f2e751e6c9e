''' <summary>Enumeration which defines the various indexes for the fields in CostCenter. </summary>
Public Enum CostCenterFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>IntFiscalYear. </summary>
	IntFiscalYear
	''' <summary>StrCostCenterId. </summary>
	StrCostCenterId
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>IntIndent. </summary>
	IntIndent
	''' <summary>StrParentCostCenterId. </summary>
	StrParentCostCenterId
	''' <summary>BlnMain. </summary>
	BlnMain
	''' <summary>BlnActive. </summary>
	BlnActive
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
