''' <summary>Enumeration which defines the various indexes for the fields in CustomerDeliveryNote. </summary>
Public Enum CustomerDeliveryNoteFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerDeliveryNoteId. </summary>
	StrCustomerDeliveryNoteId
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrReference. </summary>
	StrReference
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>StrDeliverTo. </summary>
	StrDeliverTo
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>StrWarehouseId. </summary>
	StrWarehouseId
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>DecTransactionDiscount. </summary>
	DecTransactionDiscount
	''' <summary>IntMaxLineNoDetail. </summary>
	IntMaxLineNoDetail
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>BlnProcessed. </summary>
	BlnProcessed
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
