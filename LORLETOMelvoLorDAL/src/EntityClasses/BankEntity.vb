' Holds only the bank entity's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BankEntity
        Inherits BankEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' BankAccountEntity shows this entity's English and Arabic names through its Bank
        ''' relation.
        ''' </summary>
        Public Sub New(ByVal strBankId As String)
            MyBase.New(strBankId)
        End Sub

        Public Sub New(ByVal strBankId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strBankId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strBankId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strBankId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
