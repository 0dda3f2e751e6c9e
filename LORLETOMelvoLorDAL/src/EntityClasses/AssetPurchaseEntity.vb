' Provides only the asset purchase header's constructors. Each forwards to the base entity, which
' owns every field and relation.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetPurchaseEntity
        Inherits AssetPurchaseEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Identifies the purchase by its string id. The detail lines use this id plus a line
        ''' number as their key.
        ''' </summary>
        Public Sub New(ByVal strAssetPurchaseId As String)
            MyBase.New(strAssetPurchaseId)
        End Sub

        Public Sub New(ByVal strAssetPurchaseId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetPurchaseId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetPurchaseId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetPurchaseId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
