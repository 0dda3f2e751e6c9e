' Extends the stock waste header with forwarding constructors and English and Arabic descriptions
' of its related Warehouse. Each description is read on every access and returned as String.Empty
' when null or "".
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class StockWasteEntity
        Inherits StockWasteEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The waste document id string is the single key passed to the base.
        ''' </summary>
        Public Sub New(ByVal strStockWasteId As System.String)
            MyBase.New(strStockWasteId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strStockWasteId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strStockWasteId As System.String, ByVal validator As IValidator)
            MyBase.New(strStockWasteId, validator)
        End Sub

        ''' <summary>
        ''' Restores the entity during deserialization through the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrWarehouseFromDescriptionEn() As String
            Get
                ' Despite "From" in the property name, this reads the entity's single related
                ' Warehouse. An empty or null description becomes "".
                If (String.IsNullOrEmpty(Me.Warehouse.StrDescriptionEn)) Then
                    Return String.Empty
                Else
                    Return Me.Warehouse.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrWarehouseFromDescriptionAr() As String
            Get
                ' Arabic description of the same Warehouse, with the same fallback.
                If (String.IsNullOrEmpty(Me.Warehouse.StrDescriptionAr)) Then
                    Return String.Empty
                Else
                    Return Me.Warehouse.StrDescriptionAr
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
