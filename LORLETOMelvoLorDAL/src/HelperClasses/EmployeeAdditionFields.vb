Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeeAdditionEntity</summary>
	
Public Class EmployeeAdditionFields
	''' <summary>Creates a new EmployeeAdditionEntity.CntId field instance</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Only the fields listed here can be reached through this class. A member added to
			' EmployeeAdditionFieldIndex stays unused until a matching property is written.
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.CntId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrEmployeeAdditionId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeAdditionId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrEmployeeAdditionId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrEmployeeId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeId() As EntityField
		Get
			' This is built from EmployeeAdditionFieldIndex, not EmployeeFieldIndex. In a join
			' with EmployeeFields, the two StrEmployeeId fields refer to different entities even
			' though they share a name.
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrEmployeeId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.IntMonth field instance</summary>
	Public Shared ReadOnly Property IntMonth() As EntityField
		Get
			' This entity has no IntFiscalYear field. A period is selected through IntMonth
			' together with IntYear, so filtering on one alone matches every value of the other.
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.IntMonth)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.IntYear field instance</summary>
	Public Shared ReadOnly Property IntYear() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.IntYear)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrEmployeeAdditionTypeId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeAdditionTypeId() As EntityField
		Get
			' This has the same name as the property on EmployeeAdditionTypeFields. Comparing the
			' two in a predicate pairs addition rows with type rows that hold the same value.
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrEmployeeAdditionTypeId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.IntSort field instance</summary>
	Public Shared ReadOnly Property IntSort() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.IntSort)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrDetail field instance</summary>
	Public Shared ReadOnly Property StrDetail() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrDetail)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrCurrencyId field instance</summary>
	Public Shared ReadOnly Property StrCurrencyId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrCurrencyId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.DecExchangeRate field instance</summary>
	Public Shared ReadOnly Property DecExchangeRate() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.DecExchangeRate)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.DecAmount field instance</summary>
	Public Shared ReadOnly Property DecAmount() As EntityField
		Get
			' The properties here are shared and read-only, so callers take the field from the
			' class itself and cannot replace it under this name.
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.DecAmount)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.DecAmountRate field instance</summary>
	Public Shared ReadOnly Property DecAmountRate() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.DecAmountRate)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.SintRecVer field instance</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.SintRecVer)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.DtmDateEntered field instance</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.DtmDateEntered)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrUserName field instance</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrUserName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrTerminalName field instance</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrTerminalName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeAdditionEntity.StrVer field instance</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeAdditionFieldIndex.StrVer)
		End Get
	End Property

End Class
End Namespace
