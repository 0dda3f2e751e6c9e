''' <summary>Enumeration which defines the various indexes for the fields in AssetWaste. </summary>
Public Enum AssetWasteFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrAssetWasteId. </summary>
	StrAssetWasteId
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrWarehouseFromId. </summary>
	StrWarehouseFromId
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrGeneralLedgerId. </summary>
	StrGeneralLedgerId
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
