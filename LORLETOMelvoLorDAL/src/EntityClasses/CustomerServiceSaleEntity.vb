' Extends the generated customer service sale entity with English and Arabic company names read
' from the related Customer entity each time they are requested. Both getters replace a null or
' empty name with String.Empty and otherwise return the name as read. No value is cached here.
' Every constructor, including the protected deserialization one, only relays its arguments to the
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
	''' Serializable, paired with the protected (info, context) constructor so that deserialization
	''' can rebuild the entity.
	''' </summary>
	<Serializable()> _
	Public Class CustomerServiceSaleEntity 
		Inherits CustomerServiceSaleEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerServiceSaleId As String)
			MyBase.New(strCustomerServiceSaleId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerServiceSaleId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerServiceSaleId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerServiceSaleId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerServiceSaleId, validator)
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
                ' Both Nothing and "" are returned as String.Empty, so callers never receive
                ' Nothing.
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
