' Holds only the currency entity's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CurrencyEntity
        Inherits CurrencyEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' BankDepositEntity and BankDepositCashEntity read this entity's descriptions through
        ''' their Currency relation.
        ''' </summary>
        Public Sub New(ByVal strCurrencyId As String)
            MyBase.New(strCurrencyId)
        End Sub

        Public Sub New(ByVal strCurrencyId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCurrencyId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCurrencyId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCurrencyId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
