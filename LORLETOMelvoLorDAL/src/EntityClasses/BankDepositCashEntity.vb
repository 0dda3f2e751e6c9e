' Exposes English and Arabic descriptions of a cash deposit's bank account, currency and cash
' account as read-only properties. Each is read straight from the matching related entity, and
' constructors forward to the base entity. None of these substitutes a placeholder, so an empty
' description comes back empty.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BankDepositCashEntity
        Inherits BankDepositCashEntityBase
#Region "Class Member Declarations"

        ''' <summary>
        ''' Each read goes through the BankAccount relation, so the value reflects whichever bank
        ''' account is attached to this deposit at that moment.
        ''' </summary>
        Public ReadOnly Property StrBankAccountDescriptionEn() As String
            Get
                Return Me.BankAccount.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrBankAccountDescriptionAr() As String
            Get
                Return Me.BankAccount.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrCurrencyDescriptionEn() As String
            Get
                Return Me.Currency.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCurrencyDescriptionAr() As String
            Get
                Return Me.Currency.StrDescriptionAr
            End Get
        End Property

        ''' <summary>
        ''' Uses the cash account's own description directly. It skips the BlnMain and BlnActive
        ''' checks that CashAccountEntity applies in its StrAccountDescriptionEn.
        ''' </summary>
        Public ReadOnly Property StrCashAccountDescriptionEn() As String
            Get
                Return Me.CashAccount.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCashAccountDescriptionAr() As String
            Get
                Return Me.CashAccount.StrDescriptionAr
            End Get
        End Property

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strBankDepositCashId As String)
            MyBase.New(strBankDepositCashId)
        End Sub

        Public Sub New(ByVal strBankDepositCashId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strBankDepositCashId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strBankDepositCashId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strBankDepositCashId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
