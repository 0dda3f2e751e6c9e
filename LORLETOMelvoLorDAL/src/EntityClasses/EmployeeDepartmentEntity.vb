' EmployeeDepartmentEntity adds nothing of its own. Every constructor hands its arguments
' unchanged to EmployeeDepartmentEntityBase, so key handling, fetching, prefetching, validation
' and field access all live in the base class.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeDepartmentEntity
		Inherits EmployeeDepartmentEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As String)
			' The string key is passed on exactly as given. Any handling of an empty or unknown id
			' happens in the base class, not here.
			MyBase.New(strEmployeeDepartmentId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeDepartmentId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeDepartmentId, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region

	End Class
End Namespace
