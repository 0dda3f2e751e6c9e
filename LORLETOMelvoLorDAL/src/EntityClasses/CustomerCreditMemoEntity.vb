' Extends the generated credit memo base entity with read-only display text taken from three
' related entities: Currency, Customer and CreditMemoPurpose. Each property reads one English or
' Arabic field from its related entity when it is called, and nothing is cached on this entity.
' The company name and purpose getters turn a null or empty source value into String.Empty. The
' currency getters return the source value unchanged. Every constructor only relays its arguments
' to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Marked Serializable and paired with the protected (info, context) constructor below, so the
	''' runtime can rebuild an instance when it deserializes one.
	''' </summary>
	<Serializable()> _
	Public Class CustomerCreditMemoEntity 
		Inherits CustomerCreditMemoEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerCreditMemoId As String)
			MyBase.New(strCustomerCreditMemoId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerCreditMemoId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerCreditMemoId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerCreditMemoId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerCreditMemoId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"

        Public ReadOnly Property StrCurrencyDescriptionEn As String
            Get
                ' There is no empty check here, unlike the company name and purpose getters, so a
                ' Nothing currency description is returned as Nothing.
                Return Me.Currency.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCurrencyDescriptionAr As String
            Get
                Return Me.Currency.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' IsNullOrEmpty folds both Nothing and "" into String.Empty, so callers always get
                ' a string back; a non-empty name is returned exactly as read.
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

        Public ReadOnly Property StrPurposeDescriptionEn() As String
            Get
                If String.IsNullOrEmpty(Me.CreditMemoPurpose.StrDescriptionEn) Then Return String.Empty
                Return Me.CreditMemoPurpose.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrPurposeDescriptionAr() As String
            Get
                If String.IsNullOrEmpty(Me.CreditMemoPurpose.StrDescriptionAr) Then Return String.Empty
                Return Me.CreditMemoPurpose.StrDescriptionAr
            End Get
        End Property


#End Region


	End Class

End Namespace
