' Holds only constructors for the asset waste header. Each passes its arguments through to the
' base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetWasteEntity
        Inherits AssetWasteEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This string id, paired with a line number, also keys the waste detail lines.
        ''' </summary>
        Public Sub New(ByVal strAssetWasteId As String)
            MyBase.New(strAssetWasteId)
        End Sub

        Public Sub New(ByVal strAssetWasteId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetWasteId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetWasteId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetWasteId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
