' Provides only the audit master entity's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AuditMasterEntity
        Inherits AuditMasterEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Keyed by the Integer trxId. The other overloads pass a prefetch path or an IValidator
        ''' alongside the same key.
        ''' </summary>
        Public Sub New(ByVal trxId As Integer)
            MyBase.New(trxId)
        End Sub

        Public Sub New(ByVal trxId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(trxId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal trxId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(trxId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
