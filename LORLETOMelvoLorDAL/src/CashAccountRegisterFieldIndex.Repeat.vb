''' <summary>Enumeration which defines the various indexes for the fields in CashAccountRegister. </summary>
Public Enum CashAccountRegisterFieldIndex
	''' <summary>StrEntityType. </summary>
	StrEntityType
	''' <summary>DtmTrxDate. </summary>
	DtmTrxDate
	''' <summary>StrTrxNo. </summary>
	StrTrxNo
	''' <summary>DecTrxAmount. </summary>
	DecTrxAmount
	''' <summary>BlnPosted. </summary>
	BlnPosted
	''' <summary>BlnVoid. </summary>
	BlnVoid
	''' <summary>StrTrxAllocation. </summary>
	StrTrxAllocation
	''' <summary>StrCashAccountId. </summary>
	StrCashAccountId
	''' <summary>StrTransactionTypeEn. </summary>
	StrTransactionTypeEn
	''' <summary>StrTransactionTypeAr. </summary>
	StrTransactionTypeAr
	''' <summary>The number of elements in this enum</summary>
	AmountOfFields
End Enum
