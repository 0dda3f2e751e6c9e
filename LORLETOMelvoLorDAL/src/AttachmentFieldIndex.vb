''' <summary>Enumeration which defines the various indexes for the fields in Attachment. </summary>
Public Enum AttachmentFieldIndex
	''' <summary>CntId. </summary>
	CntId
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>StrTransactionId. </summary>
	StrTransactionId
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrDescriptionEn. </summary>
	StrDescriptionEn
	''' <summary>StrDescriptionAr. </summary>
	StrDescriptionAr
	''' <summary>BinFile. </summary>
	BinFile
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
