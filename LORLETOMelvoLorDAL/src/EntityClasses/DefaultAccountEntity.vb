' Thin subclass of the generated default account base entity that adds no members of its own. Its
' key is a string named strDictionaryValue. Every constructor, including the protected
' deserialization one, passes its arguments straight to the base class, so all behaviour comes
' from the base.
Option Strict On
Option Explicit On
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, relying on the protected (info, context) constructor below to be rebuilt
	''' during deserialization.
	''' </summary>
	<Serializable()> _
	Public Class DefaultAccountEntity 
		Inherits DefaultAccountEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDictionaryValue As String)
			' The key here is the dictionary value string; the prefetch and validator overloads
			' below take the same key.
			MyBase.New(strDictionaryValue)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strDictionaryValue, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDictionaryValue As String, ByVal validator As IValidator)
			MyBase.New(strDictionaryValue, validator)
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
