' Extends the generated customer base entity with one computed property describing the customer's
' linked Account. The getter applies two checks in order. When either check fails it falls back to
' the text "Account NOT Found!"; otherwise it returns the account's English description.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class CustomerEntity 
		Inherits CustomerEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerId As String)
			MyBase.New(strCustomerId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrAccountDescription() As String
            Get
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then Return "Account NOT Found!"
                ' An account is shown only when BlnMain is False and BlnActive is True. A main
                ' account or an inactive one gets the same placeholder as a missing description,
                ' so the caller cannot tell these three cases apart.
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then Return "Account NOT Found!"
                Return Me.Account.StrDescriptionEn
            End Get
        End Property

#End Region


	End Class

End Namespace
