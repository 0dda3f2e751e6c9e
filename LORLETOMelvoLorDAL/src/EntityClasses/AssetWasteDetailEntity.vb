' Adds English and Arabic asset descriptions to a waste line, falling back to a fixed placeholder.
' Constructors are keyed by waste id plus line number and forward to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetWasteDetailEntity
        Inherits AssetWasteDetailEntityBase
#Region "Class Member Declarations"

#End Region

#Region "Class Property Declarations"
        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' Reads through the Asset relation. A Nothing or empty description returns "Asset
                ' NOT Found!", the same text the purchase and sale lines use.
                If String.IsNullOrEmpty(Me.Asset.StrDescriptionEn) Then
                    Return "Asset NOT Found!"
                End If
                Return Me.Asset.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrDescriptionAr() As String
            Get
                If String.IsNullOrEmpty(Me.Asset.StrDescriptionAr) Then
                    Return "Asset NOT Found!"
                End If
                Return Me.Asset.StrDescriptionAr
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The waste id and line number together identify one line, so a line number alone does not
        ''' pick out a line.
        ''' </summary>
        Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer)
            MyBase.New(strAssetWasteId, intLineNo)
        End Sub

        Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetWasteId, intLineNo, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetWasteId, intLineNo, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
