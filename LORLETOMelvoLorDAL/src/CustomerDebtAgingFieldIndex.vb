Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enumeration which defines all the fieldnames of the entities and resultsets as defined in the project.</summary>
Public Enum CustomerDebtAgingFieldIndex
	''' <summary>EntityType CustomerDebtAging: StrCustomerId</summary>
	StrCustomerId
	''' <summary>EntityType CustomerDebtAging: StrCompanyNameEn</summary>
	StrCompanyNameEn
	''' <summary>EntityType CustomerDebtAging: StrCompanyNameAr</summary>
	StrCompanyNameAr
	''' <summary>EntityType CustomerDebtAging: ThirtyOneToSixty</summary>
	ThirtyOneToSixty
	''' <summary>EntityType CustomerDebtAging: ZeroToThirty</summary>
	ZeroToThirty
	''' <summary>EntityType CustomerDebtAging: SixtyOneToNinety</summary>
	SixtyOneToNinety
	''' <summary>EntityType CustomerDebtAging: NinetyOneToOneTwenty</summary>
	NinetyOneToOneTwenty
	''' <summary>EntityType CustomerDebtAging: GreaterThanOneTwenty</summary>
	GreaterThanOneTwenty
	''' <summary>EntityType CustomerDebtAging: TotalOutstanding</summary>
	TotalOutstanding
	''' <summary>CLR Wrappers: CustomerDebtAging</summary>
	__All
End Enum
