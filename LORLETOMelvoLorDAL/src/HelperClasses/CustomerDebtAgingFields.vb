Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each CustomerDebtAgingFieldIndex member except __All. Every read
	''' calls EntityFieldFactory.Create again, with no caching.
	''' </summary>
	Public Class CustomerDebtAgingFields

		''' <summary>Creates a new instance of the EntityField object for the field StrCustomerId in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.StrCustomerId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameEn in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property StrCompanyNameEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.StrCompanyNameEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameAr in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property StrCompanyNameAr() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.StrCompanyNameAr)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field ThirtyOneToSixty in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property ThirtyOneToSixty() As EntityField
			Get
				' ThirtyOneToSixty is ordinal 3 and ZeroToThirty is 4, so index order does not
				' follow the bucket ranges. Select buckets by name when range order matters.
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.ThirtyOneToSixty)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field ZeroToThirty in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property ZeroToThirty() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.ZeroToThirty)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field SixtyOneToNinety in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property SixtyOneToNinety() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.SixtyOneToNinety)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field NinetyOneToOneTwenty in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property NinetyOneToOneTwenty() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.NinetyOneToOneTwenty)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field GreaterThanOneTwenty in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property GreaterThanOneTwenty() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.GreaterThanOneTwenty)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field TotalOutstanding in the Entity Class: CustomerDebtAging</summary>
		Public Shared ReadOnly Property TotalOutstanding() As EntityField
			Get
				' TotalOutstanding is ordinal 8, and __All is 9. It names a stored column, not a
				' sum over the bucket fields.
				Return EntityFieldFactory.Create(CustomerDebtAgingFieldIndex.TotalOutstanding)
			End Get
		End Property	
	End Class

End Namespace
