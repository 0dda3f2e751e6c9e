' Exposes English and Arabic descriptions of a deposit's bank account and currency, each read
' directly from the related entity. Constructors are keyed by a string deposit id and forward to
' the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BankDepositEntity
        Inherits BankDepositEntityBase
#Region "Class Member Declarations"
        Public ReadOnly Property StrBankAccountDescriptionEn() As String
            Get
                ' Returned as stored with no placeholder, so an empty bank account description
                ' stays empty.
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
                ' Currency descriptions come from the related Currency entity in the same way.
                ' BankDepositCashEntity exposes properties with the same names.
                Return Me.Currency.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCurrencyDescriptionAr() As String
            Get
                Return Me.Currency.StrDescriptionAr
            End Get
        End Property
#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strBankDepositId As String)
            MyBase.New(strBankDepositId)
        End Sub

        Public Sub New(ByVal strBankDepositId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strBankDepositId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strBankDepositId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strBankDepositId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
