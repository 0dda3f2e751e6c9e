' Holds only the asset type entity's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetTypeEntity
        Inherits AssetTypeEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' AssetEntity builds one of these from its StrAssetTypeId through this constructor. It
        ''' treats a result that is still IsNew as a missing type.
        ''' </summary>
        Public Sub New(ByVal strAssetTypeId As String)
            MyBase.New(strAssetTypeId)
        End Sub

        Public Sub New(ByVal strAssetTypeId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetTypeId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetTypeId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetTypeId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
