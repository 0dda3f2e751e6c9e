' Extends the generated debit memo purpose entity with one computed description of the purpose's
' linked Account. The getter checks the description first and then the account's flags. If either
' check fails it returns "Account NOT Found!"; otherwise it returns the English description.
' Constructors relay their arguments to the base class unchanged.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, with the protected (info, context) constructor used for deserialization.
	''' </summary>
	<Serializable()> _
	Public Class DebitMemoPurposeEntity 
		Inherits DebitMemoPurposeEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDebitMemoPurposeId As String)
			MyBase.New(strDebitMemoPurposeId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDebitMemoPurposeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strDebitMemoPurposeId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strDebitMemoPurposeId As String, ByVal validator As IValidator)
			MyBase.New(strDebitMemoPurposeId, validator)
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
                ' Only an account with BlnMain False and BlnActive True passes. A main or inactive
                ' account gets the same placeholder as one with no description, so the three cases
                ' look identical to callers.
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then Return "Account NOT Found!"
                Return Me.Account.StrDescriptionEn
            End Get
        End Property

#End Region


	End Class

End Namespace
