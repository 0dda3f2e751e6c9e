Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Defines the FieldFactory objects for the MiscellaneousPaymentDetail entity.</summary>
	Public Class MiscellaneousPaymentDetailFields

		''' <summary>Gets a field object to represent the CntId field.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read calls the factory again and stores nothing in this class, so any reuse
				' of field objects is decided by EntityFieldFactory. CType throws
				' InvalidCastException if the factory returns something other than an EntityField,
				' and passes Nothing through unchanged.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrMiscellaneousPaymentId field.</summary>
		Public Shared ReadOnly Property StrMiscellaneousPaymentId() As EntityField
			Get
				' MiscellaneousPaymentFields has a property with this same name. The
				' MiscellaneousPaymentDetailFieldIndex type, not the name, ties this field to the
				' detail entity, so a line copied between the two classes without changing the
				' enum yields the other entity's field.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousPaymentId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntLineNo field.</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrMiscellaneousExpenseId field.</summary>
		Public Shared ReadOnly Property StrMiscellaneousExpenseId() As EntityField
			Get
				' This name matches MiscellaneousExpenseFields.StrMiscellaneousExpenseId, but it
				' resolves through the detail index and so describes the detail entity's field.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousExpenseId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntSort field.</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrDetail field.</summary>
		Public Shared ReadOnly Property StrDetail() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.StrDetail), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmount field.</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				' DecAmount and DecAmountRate also exist on the payment entity. Use the class
				' whose entity the filter or sort should target.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.DecAmount), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmountRate field.</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentDetailFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property

	End Class

End Namespace
