' Provides only the audit type entity's constructors. Each forwards unchanged to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AuditTypeEntity
        Inherits AuditTypeEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Identifies the audit type by its Integer id. The other overloads add a prefetch path or
        ''' a validator to this same key.
        ''' </summary>
        Public Sub New(ByVal id As Integer)
            MyBase.New(id)
        End Sub

        Public Sub New(ByVal id As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(id, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal id As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(id, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
