' Supplies only the depreciation entity's constructors. Each passes its arguments straight to the
' base entity, which holds all fields and persistence behaviour.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetDepreciationEntity
        Inherits AssetDepreciationEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strAssetDepreciationId As String)
            MyBase.New(strAssetDepreciationId)
        End Sub

        Public Sub New(ByVal strAssetDepreciationId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetDepreciationId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetDepreciationId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetDepreciationId, validator)
        End Sub

        ''' <summary>
        ''' This is the serialization constructor, which lets the Serializable entity be rebuilt
        ''' from a SerializationInfo.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
