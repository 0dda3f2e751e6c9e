Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum CostCenterStatementFieldIndex
	''' <summary>EntityType CostCenterStatement: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType CostCenterStatement: DtmDate</summary>
	DtmDate
	''' <summary>EntityType CostCenterStatement: StrTransactionId</summary>
	StrTransactionId
	''' <summary>EntityType CostCenterStatement: IntTransactionLineNo</summary>
	IntTransactionLineNo
	''' <summary>EntityType CostCenterStatement: StrCostCenterId</summary>
	StrCostCenterId
	''' <summary>EntityType CostCenterStatement: StrAccountId</summary>
	StrAccountId
	''' <summary>EntityType CostCenterStatement: StrDescriptionEn</summary>
	StrDescriptionEn
	''' <summary>EntityType CostCenterStatement: StrDescriptionAr</summary>
	StrDescriptionAr
	''' <summary>EntityType CostCenterStatement: DecAmount</summary>
	DecAmount
	''' <summary>EntityType CostCenterStatement: IntAmountType</summary>
	IntAmountType
	''' <summary>EntityType CostCenterStatement: BlnVoid</summary>
	BlnVoid
	''' <summary>EntityType CostCenterStatement: BlnPosted</summary>
	BlnPosted
	''' <summary>EntityType CostCenterStatement: StrTransactionTypeEn</summary>
	StrTransactionTypeEn
	''' <summary>EntityType CostCenterStatement: StrTransactionTypeAr</summary>
	StrTransactionTypeAr
	''' <summary>CLR Wrappers: CostCenterStatement</summary>
	__All
End Enum
