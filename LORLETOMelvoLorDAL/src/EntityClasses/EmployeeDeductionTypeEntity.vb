' Extends the generated employee deduction type entity with English and Arabic descriptions of its
' linked Account. Each getter returns "Account NOT Found!" unless its own language's description
' is non-empty and the account is active and not a main account. Constructors relay their
' arguments unchanged to the base class, and nothing is stored here.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, with the protected (info, context) constructor supporting deserialization.
	''' </summary>
	<Serializable()> _
	Public Class EmployeeDeductionTypeEntity 
		Inherits EmployeeDeductionTypeEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeDeductionTypeId As String)
			MyBase.New(strEmployeeDeductionTypeId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeDeductionTypeId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strEmployeeDeductionTypeId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeDeductionTypeId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrAccountDescriptionEn() As String
            Get
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then Return "Account NOT Found!"
                ' A main account or an inactive one is reported exactly like a missing one, so
                ' only active non-main accounts show a description.
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then Return "Account NOT Found!"
                Return Me.Account.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrAccountDescriptionAr() As String
            Get
                ' Checks the Arabic description only, so the English and Arabic getters can
                ' disagree when just one language field is empty.
                If String.IsNullOrEmpty(Me.Account.StrDescriptionAr) Then Return "Account NOT Found!"
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then Return "Account NOT Found!"
                Return Me.Account.StrDescriptionAr
            End Get
        End Property

#End Region


	End Class

End Namespace
