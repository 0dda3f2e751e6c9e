Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum CashAccountRegisterFieldIndex
	''' <summary>EntityType CashAccountRegister: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType CashAccountRegister: DtmTrxDate</summary>
	DtmTrxDate
	''' <summary>EntityType CashAccountRegister: StrTrxNo</summary>
	StrTrxNo
	''' <summary>EntityType CashAccountRegister: DecTrxAmount</summary>
	DecTrxAmount
	''' <summary>EntityType CashAccountRegister: BlnPosted</summary>
	BlnPosted
	''' <summary>EntityType CashAccountRegister: BlnVoid</summary>
	BlnVoid
	''' <summary>EntityType CashAccountRegister: StrTrxAllocation</summary>
	StrTrxAllocation
	''' <summary>EntityType CashAccountRegister: StrCashAccountId</summary>
	StrCashAccountId
	''' <summary>EntityType CashAccountRegister: StrTransactionTypeEn</summary>
	StrTransactionTypeEn
	''' <summary>EntityType CashAccountRegister: StrTransactionTypeAr</summary>
	StrTransactionTypeAr
	''' <summary>CLR Wrappers: CashAccountRegister</summary>
	__All
End Enum
