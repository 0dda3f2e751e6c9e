Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum LookupListFieldIndex
	''' <summary>EntityType LookupList: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType LookupList: StrEntityId</summary>
	StrEntityId
	''' <summary>EntityType LookupList: StrCompanyNameEn</summary>
	StrCompanyNameEn
	''' <summary>EntityType LookupList: StrCompanyNameAr</summary>
	StrCompanyNameAr
	''' <summary>EntityType LookupList: StrAccountId</summary>
	StrAccountId
	''' <summary>EntityType LookupList: AccountDescriptionEn</summary>
	AccountDescriptionEn
	''' <summary>EntityType LookupList: AccountDescriptionAr</summary>
	AccountDescriptionAr
	''' <summary>CLR Wrappers: LookupList</summary>
	__All
End Enum
