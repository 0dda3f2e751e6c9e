Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each LookupListFieldIndex member except __All. Each read calls
	''' EntityFieldFactory.Create again, with no caching.
	''' </summary>
	Public Class LookupListFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				Return EntityFieldFactory.Create(LookupListFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrEntityId in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property StrEntityId() As EntityField
			Get
				Return EntityFieldFactory.Create(LookupListFieldIndex.StrEntityId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameEn in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property StrCompanyNameEn() As EntityField
			Get
				Return EntityFieldFactory.Create(LookupListFieldIndex.StrCompanyNameEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameAr in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property StrCompanyNameAr() As EntityField
			Get
				Return EntityFieldFactory.Create(LookupListFieldIndex.StrCompanyNameAr)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrAccountId in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(LookupListFieldIndex.StrAccountId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field AccountDescriptionEn in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property AccountDescriptionEn() As EntityField
			Get
				' The property name drops the Str prefix. AccountDescriptionEn is ordinal 5 and
				' AccountDescriptionAr is 6.
				Return EntityFieldFactory.Create(LookupListFieldIndex.AccountDescriptionEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field AccountDescriptionAr in the Entity Class: LookupList</summary>
		Public Shared ReadOnly Property AccountDescriptionAr() As EntityField
			Get
				' This is the last real field; __All is 7. The entity property behind it reads
				' _strAccountDescriptionArabic.
				Return EntityFieldFactory.Create(LookupListFieldIndex.AccountDescriptionAr)
			End Get
		End Property	
	End Class

End Namespace
