' Adds read-only display properties to the generated receipt voucher base entity, drawn from six
' related entities: Currency, Customer, PaymentType, BankAccount, CashAccount and Bank. Each
' getter reads one English or Arabic field from its relation when it is called and keeps nothing
' locally. Only the company name getters map null or empty values to String.Empty; all other
' getters return the related field unchanged. Construction is relayed in full to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, together with the protected (info, context) constructor, so an instance can be
	''' rebuilt during deserialization.
	''' </summary>
	<Serializable()> _
	Public Class CustomerReceiptVoucherEntity 
		Inherits CustomerReceiptVoucherEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReceiptVoucherId As String)
			MyBase.New(strCustomerReceiptVoucherId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerReceiptVoucherId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerReceiptVoucherId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerReceiptVoucherId, validator)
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
                ' Nothing and "" both become String.Empty here, unlike every other getter in this
                ' entity.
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
                ' The m prefix is part of this public name as it stands, and code that refers to
                ' the property by name depends on it.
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
                ' BankAccount and CashAccount are separate relations, and each description pair
                ' reads only its own.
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

        Public ReadOnly Property StrBankNameEn As String
            Get
                ' Bank is a relation of its own, distinct from BankAccount. The bank names come
                ' from there, not from the account record.
                Return Me.Bank.StrBankNameEn
            End Get
        End Property

        Public ReadOnly Property StrBankNameAr As String
            Get
                Return Me.Bank.StrBankNameAr
            End Get
        End Property

#End Region


	End Class

End Namespace
