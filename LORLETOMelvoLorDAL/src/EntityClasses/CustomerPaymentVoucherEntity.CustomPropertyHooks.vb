' Adds read-only display properties to the generated payment voucher base entity, drawn from five
' related entities: Currency, Customer, PaymentType, BankAccount and CashAccount. Each getter
' reads one English or Arabic field from its relation when it is called and keeps no copy. Only
' the company name getters guard against null or empty values, mapping them to String.Empty; the
' rest return the related field as is. Construction is relayed unchanged to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, with the protected (info, context) constructor below, so the runtime can
	''' rebuild an instance during deserialization.
	''' </summary>
	<Serializable()> _
	Public Class CustomerPaymentVoucherEntity 
		Inherits CustomerPaymentVoucherEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerPaymentVoucherId As String)
			MyBase.New(strCustomerPaymentVoucherId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerPaymentVoucherId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerPaymentVoucherId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerPaymentVoucherId, validator)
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
                ' Both Nothing and "" come back as String.Empty here. The currency, payment type
                ' and account getters have no such check.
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

        Public ReadOnly Property mStrPaymentTypeEn As String
            Get
                ' The m prefix on this public name is part of the name as it stands. Any code that
                ' refers to mStrPaymentTypeEn by name depends on that exact spelling.
                Return Me.PaymentType.StrPaymentTypeEn
            End Get
        End Property

        Public ReadOnly Property mStrPaymentTypeAr As String
            Get
                Return Me.PaymentType.StrPaymentTypeAr
            End Get
        End Property

        Public ReadOnly Property StrBankAccountDescriptionEn As String
            Get
                ' Bank and cash account descriptions come from two separate relations, BankAccount
                ' and CashAccount, and each getter reads only its own.
                Return Me.BankAccount.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrBankAccountDescriptionAr As String
            Get
                Return Me.BankAccount.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrCashAccountDescriptionEn As String
            Get
                Return Me.CashAccount.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCashAccountDescriptionAr As String
            Get
                Return Me.CashAccount.StrDescriptionAr
            End Get
        End Property

#End Region


	End Class

End Namespace
