' Extends the generated customer quotation header entity with the customer's company name in
' English and Arabic, read from the related Customer entity on each call. A null or empty name is
' returned as String.Empty; any other value is passed through unchanged. Nothing is stored here.
' Every constructor, including the protected deserialization one, only forwards its arguments to
' the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, paired with the protected (info, context) constructor for deserialization.
	''' </summary>
	<Serializable()> _
	Public Class CustomerQuotationEntity 
		Inherits CustomerQuotationEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String)
			MyBase.New(strCustomerQuotationId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerQuotationId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerQuotationId, validator)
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
                ' Folds both Nothing and "" into String.Empty, so callers always receive a string.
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
