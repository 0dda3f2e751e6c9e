' Supplies query code with a ready EntityField for each column of the EmployeeDeduction entity.
' Each shared property forwards one EmployeeDeductionFieldIndex member to
' EntityFieldFactory.Create and returns the result unchanged. No state is kept between calls, so
' the properties can be read in any order, by any caller, without setup.
Option Strict Off
Option Explicit On

Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses

	''' <summary>
	'''   Field Creation Class for entity EmployeeDeductionEntity
	''' </summary>
	Public Class EmployeeDeductionFields

		#Region " Class Member Declarations "

		''' <summary>
		'''   CntId field
		''' </summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeDeductionId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeDeductionId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrEmployeeDeductionId)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeId() As EntityField
			Get
				' EmployeeBenefitsCalculationFields also has a StrEmployeeId. The two are
				' different fields because each passes its own entity's index enum, so a query
				' that touches both entities must take each one from the matching Fields class.
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrEmployeeId)
			End Get
		End Property

		''' <summary>
		'''   IntMonth field
		''' </summary>
		Public Shared ReadOnly Property IntMonth() As EntityField
			Get
				' IntMonth and IntYear are exposed as two separate fields. A condition on both has
				' to combine two predicates built from the two accessors.
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.IntMonth)
			End Get
		End Property

		''' <summary>
		'''   IntYear field
		''' </summary>
		Public Shared ReadOnly Property IntYear() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.IntYear)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeDeductionTypeId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeDeductionTypeId() As EntityField
			Get
				' EmployeeDeductionTypeFields has a property with this same name. Use the one from
				' the class of the entity being filtered, since the enum type passed decides which
				' entity the field belongs to.
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId)
			End Get
		End Property

		''' <summary>
		'''   IntSort field
		''' </summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.IntSort)
			End Get
		End Property

		''' <summary>
		'''   StrDetail field
		''' </summary>
		Public Shared ReadOnly Property StrDetail() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrDetail)
			End Get
		End Property

		''' <summary>
		'''   StrCurrencyId field
		''' </summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrCurrencyId)
			End Get
		End Property

		''' <summary>
		'''   DecExchangeRate field
		''' </summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.DecExchangeRate)
			End Get
		End Property

		''' <summary>
		'''   DecAmount field
		''' </summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.DecAmount)
			End Get
		End Property

		''' <summary>
		'''   DecAmountRate field
		''' </summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.DecAmountRate)
			End Get
		End Property

		''' <summary>
		'''   SintRecVer field
		''' </summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>
		'''   DtmDateEntered field
		''' </summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>
		'''   StrUserName field
		''' </summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>
		'''   StrTerminalName field
		''' </summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>
		'''   StrVer field
		''' </summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' Like every member of this class, StrVer is Shared and ReadOnly. It is reached as
				' EmployeeDeductionFields.StrVer and callers cannot reassign it.
				Return EntityFieldFactory.Create(EmployeeDeductionFieldIndex.StrVer)
			End Get
		End Property

		#End Region
	End Class
End Namespace
