' Adds one guarded English description of the account linked to a credit memo purpose. Each
' constructor forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CreditMemoPurposeEntity
        Inherits CreditMemoPurposeEntityBase
#Region "Class Member Declarations"

        Public ReadOnly Property StrAccountDescription() As String
            Get
                ' Returns "Account NOT Found!" when the account's English description is empty,
                ' when BlnMain is set, or when BlnActive is False. Otherwise it returns the
                ' English description. These checks match the ones in BankAccountEntity and
                ' CostCenterAllocationEntity.
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
                    Return "Account NOT Found!"
                End If
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
                    Return "Account NOT Found!"
                End If
                Return Me.Account.StrDescriptionEn
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strCreditMemoPurposeId As String)
            MyBase.New(strCreditMemoPurposeId)
        End Sub

        Public Sub New(ByVal strCreditMemoPurposeId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCreditMemoPurposeId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCreditMemoPurposeId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCreditMemoPurposeId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace
