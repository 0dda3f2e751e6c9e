' Adds two read-only bank account descriptions, one English and one Arabic, to the cheque entity.
' Every constructor passes its arguments unchanged to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AccountChequeEntity
        Inherits AccountChequeEntityBase
#Region "Class Member Declarations"

        ''' <summary>
        ''' Reads through the BankAccount relation with no placeholder, so whatever description the
        ''' related bank account holds comes back as is.
        ''' </summary>
        Public ReadOnly Property StrBankAccountDescriptionEn() As String
            Get
                Return BankAccount.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrBankAccountDescriptionAr() As String
            Get
                Return BankAccount.StrDescriptionAr
            End Get
        End Property

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strChequeId As String)
            MyBase.New(strChequeId)
        End Sub

        ''' <summary>
        ''' The prefetch path lets related entities, such as the bank account read above, load
        ''' together with the cheque.
        ''' </summary>
        Public Sub New(ByVal strChequeId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strChequeId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strChequeId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strChequeId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
