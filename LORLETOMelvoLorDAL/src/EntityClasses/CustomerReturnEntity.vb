' Extends the generated customer return header entity with English and Arabic company names read
' from the related Customer entity whenever they are requested. Each getter returns String.Empty
' for a null or empty name and otherwise returns the name unchanged. No state is kept here. All
' constructors, including the protected deserialization one, only relay their arguments to the
' base class.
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
	Public Class CustomerReturnEntity 
		Inherits CustomerReturnEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReturnId As String)
			MyBase.New(strCustomerReturnId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerReturnId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReturnId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerReturnId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' Maps both Nothing and "" to String.Empty, so callers are never handed Nothing.
                If String.IsNullOrEmpty(Me.Customer.StrCompanyNameEn) Then Return String.Empty
                Return Me.Customer.StrCompanyNameEn
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                If String.IsNullOrEmpty(Me.Customer.StrCompanyNameAr) Then Return String.Empty
                Return Me.Customer.StrCompanyNameAr
            End Get
        End Property

#End Region


	End Class

End Namespace
