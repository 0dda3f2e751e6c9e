' Adds guarded English and Arabic account descriptions to a cash account. Each constructor
' forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CashAccountEntity
        Inherits CashAccountEntityBase
#Region "Class Member Declarations"

        Public ReadOnly Property StrAccountDescriptionEn() As String
            Get
                ' Returns "Account NOT Found!" if any of three conditions holds: the English
                ' description is empty, BlnMain is set, or BlnActive is cleared. For example, an
                ' active, non-main account described as "Petty Cash" returns "Petty Cash".
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
                    Return "Account NOT Found!"
                End If
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
                    Return "Account NOT Found!"
                End If
                Return Me.Account.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrAccountDescriptionAr() As String
            Get
                ' The Arabic version tests the Arabic description for emptiness. An account with
                ' only an English description therefore still yields the placeholder here.
                If String.IsNullOrEmpty(Me.Account.StrDescriptionAr) Then
                    Return "Account NOT Found!"
                End If
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
                    Return "Account NOT Found!"
                End If
                Return Me.Account.StrDescriptionAr
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strCashAccountId As String)
            MyBase.New(strCashAccountId)
        End Sub

        Public Sub New(ByVal strCashAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCashAccountId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCashAccountId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCashAccountId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
