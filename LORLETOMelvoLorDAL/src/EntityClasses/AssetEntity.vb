' Adds English and Arabic display text for an asset's location and type. On every read, a getter
' builds a new LocationEntity or AssetTypeEntity from the stored id, and nothing is cached between
' reads. Constructors forward unchanged to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetEntity
        Inherits AssetEntityBase
#Region "Class Member Declarations"
        Public ReadOnly Property StrLocationEn() As String
            Get
                ' The key constructor is relied on to load the matching location. If the result is
                ' still IsNew, no row matched, and a fixed placeholder is returned instead of an
                ' empty description.
                Dim objLocation As New LocationEntity(Me.StrLocationId)
                If objLocation.IsNew Then
                    Return "Location NOT Found!"
                End If
                Return objLocation.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrLocationAr() As String
            Get
                ' Uses the same lookup as the English variant, and the placeholder text stays
                ' English here too.
                Dim objLocation As New LocationEntity(Me.StrLocationId)
                If objLocation.IsNew Then
                    Return "Location NOT Found!"
                End If
                Return objLocation.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrAssetTypeEn() As String
            Get
                ' The type lookup mirrors the location one: an unmatched StrAssetTypeId gives
                ' "Type NOT Found!" rather than an empty string.
                Dim objAssetType As New AssetTypeEntity(Me.StrAssetTypeId)
                If objAssetType.IsNew Then
                    Return "Type NOT Found!"
                End If
                Return objAssetType.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrAssetTypeAr() As String
            Get
                Dim objAssetType As New AssetTypeEntity(Me.StrAssetTypeId)
                If objAssetType.IsNew Then
                    Return "Type NOT Found!"
                End If
                Return objAssetType.StrDescriptionAr
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strAssetId As String)
            MyBase.New(strAssetId)
        End Sub

        Public Sub New(ByVal strAssetId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
