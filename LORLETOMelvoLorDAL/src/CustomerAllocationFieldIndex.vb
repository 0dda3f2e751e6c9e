Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum CustomerAllocationFieldIndex
	''' <summary>EntityType CustomerAllocation: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType CustomerAllocation: DtmTrxDate</summary>
	DtmTrxDate
	''' <summary>EntityType CustomerAllocation: StrTrxNo</summary>
	StrTrxNo
	''' <summary>EntityType CustomerAllocation: DecTrxAmount</summary>
	DecTrxAmount
	''' <summary>EntityType CustomerAllocation: StrCustomerId</summary>
	StrCustomerId
	''' <summary>EntityType CustomerAllocation: BlnPosted</summary>
	BlnPosted
	''' <summary>EntityType CustomerAllocation: BlnVoid</summary>
	BlnVoid
	''' <summary>EntityType CustomerAllocation: DecAmountAllocated</summary>
	DecAmountAllocated
	''' <summary>EntityType CustomerAllocation: BlnAllocated</summary>
	BlnAllocated
	''' <summary>EntityType CustomerAllocation: StrTrxAllocation</summary>
	StrTrxAllocation
	''' <summary>EntityType CustomerAllocation: BlnPaidFullInCash</summary>
	BlnPaidFullInCash
	''' <summary>EntityType CustomerAllocation: StrTransactionTypeEn</summary>
	StrTransactionTypeEn
	''' <summary>EntityType CustomerAllocation: StrTransactionTypeAr</summary>
	StrTransactionTypeAr
	''' <summary>EntityType CustomerAllocation: StrCompanyNameEn</summary>
	StrCompanyNameEn
	''' <summary>EntityType CustomerAllocation: StrCompanyNameAr</summary>
	StrCompanyNameAr
	''' <summary>CLR Wrappers: CustomerAllocation</summary>
	__All
End Enum
