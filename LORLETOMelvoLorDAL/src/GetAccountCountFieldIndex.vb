Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum GetAccountCountFieldIndex
	''' <summary>EntityType GetAccountCount: TotalUses</summary>
	TotalUses
	''' <summary>EntityType GetAccountCount: StrAccountId</summary>
	StrAccountId
	''' <summary>CLR Wrappers: GetAccountCount</summary>
	__All
End Enum
