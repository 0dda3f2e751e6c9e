' Maps each column of the EmployeeJobTitle entity to a shared, read-only EntityField accessor. A
' caller reads a property, its Get passes the matching EmployeeJobTitleFieldIndex member to
' EntityFieldFactory.Create, and the factory's result goes straight back. The class keeps no
' state, and no call sequence is required.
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
	'''   Field Creation Class for entity EmployeeJobTitleEntity
	''' </summary>
	Public Class EmployeeJobTitleFields

		#Region " Class Member Declarations "

		''' <summary>
		'''   CntId field
		''' </summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' CntId has no backing field, so the factory is consulted on every access. Nothing
				' is stored between reads.
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		'''   IntSort field
		''' </summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.IntSort)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeJobTitleId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeJobTitleId() As EntityField
			Get
				' Only this class passes EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId.
				' Renaming that enum member requires changing this line to match.
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId)
			End Get
		End Property

		''' <summary>
		'''   StrDescriptionEn field
		''' </summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrDescriptionEn)
			End Get
		End Property

		''' <summary>
		'''   StrDescriptionAr field
		''' </summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrDescriptionAr)
			End Get
		End Property

		''' <summary>
		'''   SintRecVer field
		''' </summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>
		'''   DtmDateEntered field
		''' </summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>
		'''   StrUserName field
		''' </summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>
		'''   StrTerminalName field
		''' </summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>
		'''   StrVer field
		''' </summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' To add a field, add both a new EmployeeJobTitleFieldIndex member and a property
				' here that passes it. The Get cannot compile against an enum member that does not
				' exist.
				Return EntityFieldFactory.Create(EmployeeJobTitleFieldIndex.StrVer)
			End Get
		End Property

		#End Region
	End Class
End Namespace
