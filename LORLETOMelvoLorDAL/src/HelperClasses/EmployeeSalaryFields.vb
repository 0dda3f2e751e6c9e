Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity EmployeeSalaryEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class EmployeeSalaryFields
        ''' <summary>Creates a new EmployeeSalaryFields.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property here passes one EmployeeSalaryFieldIndex member to
				' EntityFieldFactory.Create and keeps nothing in this class, so each read calls
				' the factory again. The enum member alone decides the column; the property name
				' plays no part in it.
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.CntId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrEmployeeSalaryId field instance</summary>
		Public Shared ReadOnly Property StrEmployeeSalaryId() As EntityField
			Get
				' EmployeeSalaryDetailFields has a property of this same name built from a
				' different enum. A predicate therefore targets whichever table's column belongs
				' to the class you name, not whatever the field name suggests.
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrEmployeeSalaryId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.DtmDate)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.IntMonth field instance</summary>
		Public Shared ReadOnly Property IntMonth() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.IntMonth)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.IntYear field instance</summary>
		Public Shared ReadOnly Property IntYear() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.IntYear)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.DecAmount field instance</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.DecAmount)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrRemarks)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted, DtmPostedDate and StrGeneralLedgerId are separate fields and this
				' class ties none of them together. Any rule that one is set only along with
				' another must be enforced elsewhere.
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.BlnPosted)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.DtmPostedDate)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.BlnVoid)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' Renaming or removing an EmployeeSalaryFieldIndex member breaks this property at
				' compile time. Pointing it at a different member still compiles and quietly
				' returns that other column.
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.SintRecVer)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.DtmDateEntered)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrUserName)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrTerminalName)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryFields.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryFieldIndex.StrVer)
			End Get
		End Property

    End Class
End Namespace
