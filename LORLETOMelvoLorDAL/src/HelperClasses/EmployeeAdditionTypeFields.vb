Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeeAdditionTypeEntity</summary>
	
Public Class EmployeeAdditionTypeFields
	''' <summary>Creates a new EmployeeAdditionTypeEntity.CntId field instance</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' As in the other field classes, nothing is stored here. Each read goes back to the
			' factory with the enum member named the same as the property.
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.CntId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.IntFiscalYear field instance</summary>
	Public Shared ReadOnly Property IntFiscalYear() As EntityField
		Get
			' This shares the IntFiscalYear name with DefaultAccountFields. The enum type passed
			' here is what binds it to EmployeeAdditionTypeEntity.
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.IntFiscalYear)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrEmployeeAdditionTypeId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeAdditionTypeId() As EntityField
		Get
			' Comparing this with EmployeeAdditionFields.StrEmployeeAdditionTypeId in a predicate
			' matches type rows to addition rows holding the same value.
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrEmployeeAdditionTypeId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrDescriptionEn field instance</summary>
	Public Shared ReadOnly Property StrDescriptionEn() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrDescriptionEn)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrDescriptionAr field instance</summary>
	Public Shared ReadOnly Property StrDescriptionAr() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrDescriptionAr)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrAccountId field instance</summary>
	Public Shared ReadOnly Property StrAccountId() As EntityField
		Get
			' StrAccountId exists on DefaultAccountFields as well. Qualify it by class when both
			' appear in one query, since the property name alone does not say which entity is
			' meant.
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.SintRecVer field instance</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.SintRecVer)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.DtmDateEntered field instance</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.DtmDateEntered)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrUserName field instance</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrUserName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrTerminalName field instance</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrTerminalName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionTypeEntity.StrVer field instance</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionTypeFieldIndex.StrVer)
		End Get
	End Property

End Class
End Namespace
