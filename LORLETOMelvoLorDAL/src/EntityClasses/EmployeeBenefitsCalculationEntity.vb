' Thin subclass of the generated employee benefits calculation base entity, keyed by a string id,
' that adds no properties of its own. Every constructor, including the protected deserialization
' one, passes its arguments unchanged to the base class, which supplies all of the behaviour.
Option Strict On
Option Explicit On
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable; the protected (info, context) constructor below is the one used to rebuild an
	''' instance during deserialization.
	''' </summary>
	<Serializable()> _
	Public Class EmployeeBenefitsCalculationEntity 
		Inherits EmployeeBenefitsCalculationEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As String)
			' The id string goes to the base untouched; the prefetch and validator overloads take
			' the same key.
			MyBase.New(strEmployeeBenefitsCalculationId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeBenefitsCalculationId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeBenefitsCalculationId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"

#End Region


	End Class

End Namespace
