Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum EmployeeAllocationFieldIndex
	''' <summary>EntityType EmployeeAllocation: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType EmployeeAllocation: DtmTrxDate</summary>
	DtmTrxDate
	''' <summary>EntityType EmployeeAllocation: StrTrxNo</summary>
	StrTrxNo
	''' <summary>EntityType EmployeeAllocation: DecTrxAmount</summary>
	DecTrxAmount
	''' <summary>EntityType EmployeeAllocation: StrEmployeeId</summary>
	StrEmployeeId
	''' <summary>EntityType EmployeeAllocation: BlnPosted</summary>
	BlnPosted
	''' <summary>EntityType EmployeeAllocation: BlnVoid</summary>
	BlnVoid
	''' <summary>EntityType EmployeeAllocation: DecAmountAllocated</summary>
	DecAmountAllocated
	''' <summary>EntityType EmployeeAllocation: BlnAllocated</summary>
	BlnAllocated
	''' <summary>EntityType EmployeeAllocation: StrTrxAllocation</summary>
	StrTrxAllocation
	''' <summary>EntityType EmployeeAllocation: StrPurposeDescriptionEn</summary>
	StrPurposeDescriptionEn
	''' <summary>EntityType EmployeeAllocation: StrPurposeDescriptionAr</summary>
	StrPurposeDescriptionAr
	''' <summary>EntityType EmployeeAllocation: StrEmployeePurposeId</summary>
	StrEmployeePurposeId
	''' <summary>EntityType EmployeeAllocation: StrTransactionTypeEn</summary>
	StrTransactionTypeEn
	''' <summary>EntityType EmployeeAllocation: StrTransactionTypeAr</summary>
	StrTransactionTypeAr
	''' <summary>CLR Wrappers: EmployeeAllocation</summary>
	__All
End Enum
