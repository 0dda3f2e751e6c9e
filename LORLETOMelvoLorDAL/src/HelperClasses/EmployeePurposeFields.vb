' Exposes each column of the employee purpose entity as a Shared read-only EntityField property.
' Every getter passes a member of EmployeePurposeFieldIndex to EntityFieldFactory.Create and casts
' the result with CType. The class keeps no state, so each read calls the factory again, and
' properties can be read in any order without creating an instance.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeePurposeEntity</summary>
	Public Class EmployeePurposeFields

		''' <summary>Creates a new EmployeePurposeFields class</summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' The enum member passed to Create, not the property name, chooses the column. The two
		''' names match for every property in this class, and that match is what a reader relies on
		''' when picking a field.
		''' </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' If Create returns an object of another type, CType throws InvalidCastException
				' when the property is read. A Nothing result passes through as Nothing.
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' IntFiscalYear is a plain descriptor like the rest, so any filtering by year has to be
		''' built by the caller from the returned field.
		''' </summary>
		Public Shared ReadOnly Property IntFiscalYear() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.IntFiscalYear), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeePurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrEmployeePurposeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrPurposeFor() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrPurposeFor), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' StrDescriptionEn and StrDescriptionAr are separate fields with their own enum members.
		''' This class gives no fallback from one to the other.
		''' </summary>
		Public Shared ReadOnly Property StrDescriptionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrDescriptionEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrDescriptionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrDescriptionAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' A new column needs a matching member in EmployeePurposeFieldIndex before a property in
		''' this shape will compile.
		''' </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePurposeFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

	End Class

End Namespace
