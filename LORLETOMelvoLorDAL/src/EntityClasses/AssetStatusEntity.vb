' Holds only constructors for the asset status entity. Each hands its arguments to the base entity
' unchanged.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetStatusEntity
        Inherits AssetStatusEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The key here is an Integer, so callers pass a numeric status id rather than a string.
        ''' </summary>
        Public Sub New(ByVal intAssetStatusId As Integer)
            MyBase.New(intAssetStatusId)
        End Sub

        ''' <summary>
        ''' The prefetch path names related entities to load alongside the status.
        ''' </summary>
        Public Sub New(ByVal intAssetStatusId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(intAssetStatusId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal intAssetStatusId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(intAssetStatusId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
