Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Defines the FieldFactory objects for the MiscellaneousExpense entity.</summary>
	Public Class MiscellaneousExpenseFields

		''' <summary>Gets a field object to represent the CntId field.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' This class mirrors MiscellaneousIncomeFields member for member. The
				' MiscellaneousExpenseFieldIndex type is the only thing that makes these fields
				' belong to the expense entity, so copied lines need their enum changed.
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntFiscalYear field.</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.IntFiscalYear), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrMiscellaneousExpenseId field.</summary>
		Public Shared ReadOnly Property StrMiscellaneousExpenseId() As EntityField
			Get
				' MiscellaneousPaymentDetailFields.StrMiscellaneousExpenseId has the same name.
				' That one resolves through the detail index, while this one resolves through the
				' expense index.
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrMiscellaneousExpenseId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrDescriptionEn field.</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrDescriptionEn), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrDescriptionAr field.</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				' StrDescriptionEn and StrDescriptionAr are separate members of one enum. If they
				' were swapped, it would compile and would target the other field.
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrDescriptionAr), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrAccountId field.</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrAccountId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the SintRecVer field.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' These trailing fields repeat on every entity here. Each one still refers to the
				' expense entity's field, through this enum.
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmDateEntered field.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrUserName field.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrTerminalName field.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrVer field.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousExpenseFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
