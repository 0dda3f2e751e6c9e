Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Defines the FieldFactory objects for the MiscellaneousIncome entity.</summary>
	Public Class MiscellaneousIncomeFields

		''' <summary>Gets a field object to represent the CntId field.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' This class has the same member names as MiscellaneousExpenseFields. Only the
				' MiscellaneousIncomeFieldIndex type differs, and that type alone makes these
				' fields belong to the income entity. When copying code from the other file,
				' change every enum reference.
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntFiscalYear field.</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				' The result is typed only as EntityField, so the compiler does not check the
				' field's value type. A value compared against this field is not type-checked
				' here.
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.IntFiscalYear), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrMiscellaneousIncomeId field.</summary>
		Public Shared ReadOnly Property StrMiscellaneousIncomeId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrMiscellaneousIncomeId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrDescriptionEn field.</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				' StrDescriptionEn and StrDescriptionAr are separate index members. Each property
				' must keep passing its own member.
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrDescriptionEn), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrDescriptionAr field.</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrDescriptionAr), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrAccountId field.</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrAccountId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the SintRecVer field.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' These trailing fields repeat on every entity in this layer. Each one still names
				' the income entity's field, through this enum.
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmDateEntered field.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrUserName field.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrTerminalName field.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrVer field.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousIncomeFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
