' Salary header entity whose constructors forward the salary id, prefetch path, validator or
' serialization data unchanged to EmployeeSalaryEntityBase. No members of its own are added.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeSalaryEntity
		Inherits EmployeeSalaryEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String)
			' A single salary id is the whole key here, unlike EmployeeSalaryDetailEntity, which
			' also needs the employee id.
			MyBase.New(strEmployeeSalaryId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeSalaryId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeSalaryId, validator)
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
