''' <summary>Enumeration which defines the various indexes for the fields in BankDepositDetail. </summary>
Public Enum BankDepositDetailFieldIndex
	''' <summary>Guid. </summary>
	Guid
	''' <summary>StrBankDepositId. </summary>
	StrBankDepositId
	''' <summary>IntSort. </summary>
	IntSort
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>StrTransactionId. </summary>
	StrTransactionId
	''' <summary>IntPaymentTypeId. </summary>
	IntPaymentTypeId
	''' <summary>StrChequeNo. </summary>
	StrChequeNo
	''' <summary>DecAmount. </summary>
	DecAmount
	''' <summary>StrDetailEn. </summary>
	StrDetailEn
	''' <summary>StrDetailAr. </summary>
	StrDetailAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
