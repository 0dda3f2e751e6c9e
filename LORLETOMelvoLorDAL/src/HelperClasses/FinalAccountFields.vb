Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity FinalAccountEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class FinalAccountFields
        ''' <summary>Creates a new FinalAccountFields.IntFinalAccountId field instance</summary>
		Public Shared ReadOnly Property IntFinalAccountId() As EntityField
			Get
				' This entity has only three fields, each created anew per read from a
				' FinalAccountFieldIndex member. A filter on the account name must pick the En or
				' the Ar field, since no single field covers both.
				Return EntityFieldFactory.Create(FinalAccountFieldIndex.IntFinalAccountId)
			End Get
		End Property
        ''' <summary>Creates a new FinalAccountFields.StrFinalAccountEn field instance</summary>
		Public Shared ReadOnly Property StrFinalAccountEn() As EntityField
			Get
				Return EntityFieldFactory.Create(FinalAccountFieldIndex.StrFinalAccountEn)
			End Get
		End Property
        ''' <summary>Creates a new FinalAccountFields.StrFinalAccountAr field instance</summary>
		Public Shared ReadOnly Property StrFinalAccountAr() As EntityField
			Get
				Return EntityFieldFactory.Create(FinalAccountFieldIndex.StrFinalAccountAr)
			End Get
		End Property

    End Class
End Namespace
