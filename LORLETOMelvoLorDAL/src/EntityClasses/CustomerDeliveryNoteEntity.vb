' Extends the generated delivery note header entity with English and Arabic customer company names
' read from the related Customer entity. Both getters return String.Empty when the customer's name
' field is null or empty, and otherwise pass the name through. No value is stored on this entity.
' All constructors, including the protected deserialization one, only relay their arguments to the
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
	''' The Serializable attribute works together with the protected (info, context) constructor at
	''' the end of the constructor list.
	''' </summary>
	<Serializable()> _
	Public Class CustomerDeliveryNoteEntity 
		Inherits CustomerDeliveryNoteEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String)
			MyBase.New(strCustomerDeliveryNoteId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerDeliveryNoteId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerDeliveryNoteId, validator)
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
                ' IsNullOrEmpty folds both Nothing and "" into String.Empty, so callers never
                ' receive Nothing from this property.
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
