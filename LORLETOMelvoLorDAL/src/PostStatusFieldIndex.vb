Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum PostStatusFieldIndex
	''' <summary>EntityType PostStatus: StrEntityType</summary>
	StrEntityType
	''' <summary>EntityType PostStatus: StrTrxNo</summary>
	StrTrxNo
	''' <summary>EntityType PostStatus: DtmDate</summary>
	DtmDate
	''' <summary>EntityType PostStatus: DecTrxAmount</summary>
	DecTrxAmount
	''' <summary>EntityType PostStatus: BlnPosted</summary>
	BlnPosted
	''' <summary>EntityType PostStatus: BlnVoid</summary>
	BlnVoid
	''' <summary>EntityType PostStatus: StrTransactionTypeEn</summary>
	StrTransactionTypeEn
	''' <summary>EntityType PostStatus: StrTransactionTypeAr</summary>
	StrTransactionTypeAr
	''' <summary>CLR Wrappers: PostStatus</summary>
	__All
End Enum
