' Extends the stock adjustment header with forwarding constructors and with English and Arabic
' descriptions of its related Warehouse. Each description is read from the warehouse on every
' call. It is returned as String.Empty when null or "", so callers never receive null from these
' getters.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class StockAdjustmentEntity
        Inherits StockAdjustmentEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The adjustment id string is the only key value handed to the base.
        ''' </summary>
        Public Sub New(ByVal strStockAdjustmentId As System.String)
            MyBase.New(strStockAdjustmentId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strStockAdjustmentId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal validator As IValidator)
            MyBase.New(strStockAdjustmentId, validator)
        End Sub

        ''' <summary>
        ''' Restores a serialized entity; all field handling is done by the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrWarehouseDescriptionEn() As String
            Get
                ' Empty fallback rather than a message text: an unnamed warehouse shows as "".
                If (String.IsNullOrEmpty(Me.Warehouse.StrDescriptionEn)) Then
                    Return String.Empty
                Else
                    Return Me.Warehouse.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrWarehouseDescriptionAr() As String
            Get
                ' Same rule for the Arabic description of the same Warehouse.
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
