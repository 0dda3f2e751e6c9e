' Job title entity whose constructors all pass their arguments straight to
' EmployeeJobTitleEntityBase. Key handling, prefetch paths, validators and deserialization are
' therefore resolved entirely in the base class.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeJobTitleEntity
		Inherits EmployeeJobTitleEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeJobTitleId As String)
			' The job title id string goes to the base class unchanged, and no checking of its
			' value happens in this class.
			MyBase.New(strEmployeeJobTitleId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeJobTitleId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeJobTitleId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeJobTitleId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeJobTitleId, validator)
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
