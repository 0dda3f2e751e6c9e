''' <summary>Enumeration which defines the various indexes for the fields in BankReconciliation. </summary>
Public Enum BankReconciliationFieldIndex
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>DtmTrxDate. </summary>
	DtmTrxDate
	''' <summary>StrTrxNo. </summary>
	StrTrxNo
	''' <summary>DecTrxAmount. </summary>
	DecTrxAmount
	''' <summary>StrPayeeEn. </summary>
	StrPayeeEn
	''' <summary>StrPayeeAr. </summary>
	StrPayeeAr
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>DecAmountReconciled. </summary>
	DecAmountReconciled
	''' <summary>BlnReconciled. </summary>
	BlnReconciled
	''' <summary>StrType. </summary>
	StrType
	''' <summary>StrBankAccountId. </summary>
	StrBankAccountId
	''' <summary>StrTransactionTypeEn. </summary>
	StrTransactionTypeEn
	''' <summary>StrTransactionTypeAr. </summary>
	StrTransactionTypeAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
