''' <summary>Enumeration which defines the various indexes for the fields in CustomerQuotation. </summary>
Public Enum CustomerQuotationFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrCustomerQuotationId. </summary>
	StrCustomerQuotationId
	''' <summary>BlnCreditInvoice. </summary>
	BlnCreditInvoice
	''' <summary>DtmDate. </summary>
	DtmDate
	''' <summary>StrDelivery. </summary>
	StrDelivery
	''' <summary>StrReference. </summary>
	StrReference
	''' <summary>StrCustomerId. </summary>
	StrCustomerId
	''' <summary>StrOriginalDocument. </summary>
	StrOriginalDocument
	''' <summary>StrOriginalDocumentType. </summary>
	StrOriginalDocumentType
	''' <summary>StrWarehouseId. </summary>
	StrWarehouseId
	''' <summary>BlnPrinted. </summary>
	BlnPrinted
	''' <summary>StrRemarks. </summary>
	StrRemarks
	''' <summary>DecTransactionDiscount. </summary>
	DecTransactionDiscount
	''' <summary>IntMaxLineNoDetail. </summary>
	IntMaxLineNoDetail
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>DtmPostedDate. </summary>
	DtmPostedDate
	''' <summary>StrSalesEmployeeId. </summary>
	StrSalesEmployeeId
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
