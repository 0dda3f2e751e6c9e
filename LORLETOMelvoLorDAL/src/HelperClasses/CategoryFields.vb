Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity CategoryEntity
	''' </summary>
	Public Class CategoryFields
		Public Shared ReadOnly Property CntId As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		''' IntSort is only a field reference. Any ordering by it is built by the caller, for
		''' example as a sort clause on this field.
		''' </summary>
		Public Shared ReadOnly Property IntSort As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.IntSort)
			End Get
		End Property

		''' <summary>
		''' StrCategory and StrCategoryAbbreviation are separate columns, each with its own
		''' CategoryFieldIndex member.
		''' </summary>
		Public Shared ReadOnly Property StrCategory As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.StrCategory)
			End Get
		End Property

		Public Shared ReadOnly Property StrCategoryAbbreviation As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.StrCategoryAbbreviation)
			End Get
		End Property

		''' <summary>
		''' SintRecVer through StrVer repeat the trailing set also seen in the cash account and
		''' company preference field classes, here mapped through CategoryFieldIndex.
		''' </summary>
		Public Shared ReadOnly Property SintRecVer As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.SintRecVer)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.DtmDateEntered)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.StrUserName)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.StrTerminalName)
			End Get
		End Property

		Public Shared ReadOnly Property StrVer As EntityField
			Get
				Return EntityFieldFactory.Create(CategoryFieldIndex.StrVer)
			End Get
		End Property

	End Class

End Namespace
