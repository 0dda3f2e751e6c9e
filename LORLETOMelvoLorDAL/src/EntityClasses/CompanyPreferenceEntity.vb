' Holds only the company preference entity's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CompanyPreferenceEntity
        Inherits CompanyPreferenceEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Keyed by an Integer cntId; the other overloads add a prefetch path or an IValidator to
        ''' the same key.
        ''' </summary>
        Public Sub New(ByVal cntId As Integer)
            MyBase.New(cntId)
        End Sub

        Public Sub New(ByVal cntId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(cntId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal cntId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(cntId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
