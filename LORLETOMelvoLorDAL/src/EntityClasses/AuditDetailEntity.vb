' Provides only the audit detail entity's constructors. Each passes its arguments straight to the
' base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AuditDetailEntity
        Inherits AuditDetailEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Keyed by the Integer autoId, while the audit master uses a separate Integer trxId.
        ''' </summary>
        Public Sub New(ByVal autoId As Integer)
            MyBase.New(autoId)
        End Sub

        Public Sub New(ByVal autoId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(autoId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal autoId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(autoId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
