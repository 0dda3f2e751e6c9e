' Extends the vendor payment voucher entity with forwarding constructors and English and Arabic
' display strings for five related entities. The Vendor company names fall back to String.Empty
' when null or empty. The payment type, bank account and cash account texts are returned straight
' from their related entities with no fallback, so a null or empty value there reaches the caller
' unchanged. Each getter reads its related entity on every call.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class VendorPaymentVoucherEntity
        Inherits VendorPaymentVoucherEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The voucher id string is the single key passed to the base.
        ''' </summary>
        Public Sub New(ByVal strVendorPaymentVoucherId As System.String)
            MyBase.New(strVendorPaymentVoucherId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strVendorPaymentVoucherId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strVendorPaymentVoucherId As System.String, ByVal validator As IValidator)
            MyBase.New(strVendorPaymentVoucherId, validator)
        End Sub

        ''' <summary>
        ''' Rebuilds the Serializable voucher from info through the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' Unlike the getters further down, this one turns null or "" into String.Empty.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameEn)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                ' Arabic company name with the same empty fallback.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameAr)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameAr
                End If
            End Get
        End Property
        ''' <summary>
        ''' returns english name
        ''' </summary>
        Public ReadOnly Property mStrPaymentTypeEn() As String
            Get
                ' Reads the name straight from the related PaymentType with no substitution, so
                ' whatever that field holds, including null, is returned.
                Return Me.PaymentType.StrPaymentTypeEn
            End Get
        End Property


        ''' <summary>
        ''' returns arabic name
        ''' </summary>
        Public ReadOnly Property mStrPaymentTypeAr() As String
            Get
                ' Same direct pass-through for the Arabic payment type name.
                Return Me.PaymentType.StrPaymentTypeAr
            End Get
        End Property


        Public ReadOnly Property StrBankAccountDescriptionEn() As String
            Get
                ' Returns the related BankAccount's English description as is, with no fallback
                ' text.
                Return Me.BankAccount.StrDescriptionEn

            End Get
        End Property

        Public ReadOnly Property StrBankAccountDescriptionAr() As String
            Get
                ' Arabic description of the same BankAccount, also without a fallback.
                Return Me.BankAccount.StrDescriptionAr

            End Get
        End Property
        Public ReadOnly Property StrCashAccountDescriptionEn() As String
            Get
                ' Reads from CashAccount, a separate related entity from BankAccount, and returns
                ' the value unchanged.
                Return Me.CashAccount.StrDescriptionEn

            End Get
        End Property

        Public ReadOnly Property StrCashAccountDescriptionAr() As String
            Get
                ' Arabic description of the CashAccount, passed through as stored.
                Return Me.CashAccount.StrDescriptionAr

            End Get
        End Property
#End Region

    End Class
End Namespace
