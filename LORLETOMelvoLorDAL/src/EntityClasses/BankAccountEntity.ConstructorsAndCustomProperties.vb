' Adds a guarded account description and the related bank's English and Arabic names to a bank
' account. Each constructor forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BankAccountEntity
        Inherits BankAccountEntityBase
#Region "Class Member Declarations"

        Public ReadOnly Property StrAccountDescription() As String
            Get
                ' Returns "Account NOT Found!" in three cases: the English description is empty,
                ' BlnMain is set, or BlnActive is cleared. For example, an active account with
                ' BlnMain False and description "Current" returns "Current". The same account with
                ' BlnMain True returns the placeholder. Only an English form is offered.
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
                    Return "Account NOT Found!"
                End If
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
                    Return "Account NOT Found!"
                End If
                Return Me.Account.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrBankNameEn() As String
            Get
                ' There is no placeholder here: the bank's name is returned as stored.
                Return Me.Bank.StrBankNameEn
            End Get
        End Property

        Public ReadOnly Property StrBankNameAr() As String
            Get
                Return Me.Bank.StrBankNameAr
            End Get
        End Property

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strBankAccountId As String)
            MyBase.New(strBankAccountId)
        End Sub

        Public Sub New(ByVal strBankAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strBankAccountId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strBankAccountId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strBankAccountId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
