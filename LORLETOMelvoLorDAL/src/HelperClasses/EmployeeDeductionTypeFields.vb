' Provides one shared accessor per column of the EmployeeDeductionType entity. Each accessor hands
' its EmployeeDeductionTypeFieldIndex member to EntityFieldFactory.Create and returns the
' resulting EntityField. The class holds no fields, so every value comes straight from the factory
' at the moment of access.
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
	'''   Field Creation Class for entity EmployeeDeductionTypeEntity
	''' </summary>
	Public Class EmployeeDeductionTypeFields

		#Region " Class Member Declarations "

		''' <summary>
		'''   CntId field
		''' </summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every Fields class in this group begins with CntId. Each one still returns only
				' its own entity's field, because the argument is a member of that class's own
				' index enum.
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		'''   IntFiscalYear field
		''' </summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.IntFiscalYear)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeDeductionTypeId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeDeductionTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrEmployeeDeductionTypeId)
			End Get
		End Property

		''' <summary>
		'''   StrDescriptionEn field
		''' </summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				' StrDescriptionEn and StrDescriptionAr are separate fields. Code that filters or
				' sorts on a description has to choose one of the two accessors explicitly.
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrDescriptionEn)
			End Get
		End Property

		''' <summary>
		'''   StrDescriptionAr field
		''' </summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrDescriptionAr)
			End Get
		End Property

		''' <summary>
		'''   StrAccountId field
		''' </summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrAccountId)
			End Get
		End Property

		''' <summary>
		'''   SintRecVer field
		''' </summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>
		'''   DtmDateEntered field
		''' </summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>
		'''   StrUserName field
		''' </summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>
		'''   StrTerminalName field
		''' </summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>
		'''   StrVer field
		''' </summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' Renaming this property breaks callers that use it by name, and renaming the enum
				' member breaks this Get. The two names are kept identical, so each property maps
				' one to one onto an index member.
				Return EntityFieldFactory.Create(EmployeeDeductionTypeFieldIndex.StrVer)
			End Get
		End Property

		#End Region
	End Class
End Namespace
