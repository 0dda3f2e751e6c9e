Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Defines the FieldFactory objects for the Manufacturer entity.</summary>
	Public Class ManufacturerFields

		''' <summary>Gets a field object to represent the CntId field.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read calls the factory and casts the result to EntityField. The class has
				' no instance members or state, so it is used only through its Shared properties.
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntSort field.</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				' MiscellaneousPaymentDetailFields also has an IntSort property. This one resolves
				' through ManufacturerFieldIndex and so belongs to the manufacturer entity.
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrManufacturerId field.</summary>
		Public Shared ReadOnly Property StrManufacturerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrManufacturerId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrManufacturerName field.</summary>
		Public Shared ReadOnly Property StrManufacturerName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrManufacturerName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrManufacturerAbbreviation field.</summary>
		Public Shared ReadOnly Property StrManufacturerAbbreviation() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrManufacturerAbbreviation), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrContactName field.</summary>
		Public Shared ReadOnly Property StrContactName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrContactName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrAddress field.</summary>
		Public Shared ReadOnly Property StrAddress() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrAddress), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrCounty field.</summary>
		Public Shared ReadOnly Property StrCounty() As EntityField
			Get
				' StrCounty and StrCountry are two different enum members whose names differ by
				' one letter. Mixing them up still compiles and targets the other field.
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrCounty), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrCity field.</summary>
		Public Shared ReadOnly Property StrCity() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrCity), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrState field.</summary>
		Public Shared ReadOnly Property StrState() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrState), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrZip field.</summary>
		Public Shared ReadOnly Property StrZip() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrZip), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrCountry field.</summary>
		Public Shared ReadOnly Property StrCountry() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrCountry), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrPhone1 field.</summary>
		Public Shared ReadOnly Property StrPhone1() As EntityField
			Get
				' StrPhone1 and StrPhone2 are separate index members. Each property must keep
				' passing its own member.
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrPhone1), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrPhone2 field.</summary>
		Public Shared ReadOnly Property StrPhone2() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrPhone2), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrNotes field.</summary>
		Public Shared ReadOnly Property StrNotes() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrNotes), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the SintRecVer field.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' These trailing fields repeat on every entity in this layer. Each one refers to
				' the manufacturer entity's field only because it passes ManufacturerFieldIndex.
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmDateEntered field.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrUserName field.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrTerminalName field.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrVer field.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(ManufacturerFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
