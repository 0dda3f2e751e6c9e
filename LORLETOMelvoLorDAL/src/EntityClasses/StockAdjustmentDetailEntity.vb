' Extends the stock adjustment line entity with forwarding constructors, item descriptions from
' the related InventoryItem, and two computed quantities. DecDifference is the actual quantity
' minus the book quantity. DecLineTotal multiplies that same difference by the cost price. Both
' are recalculated from the current field values on every read and are never stored.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class StockAdjustmentDetailEntity
        Inherits StockAdjustmentDetailEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' A line is identified by the adjustment id and the line number together.
        ''' </summary>
        Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32)
            MyBase.New(strStockAdjustmentId, intLineNo)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strStockAdjustmentId, intLineNo, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
            MyBase.New(strStockAdjustmentId, intLineNo, validator)
        End Sub

        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"


        Public ReadOnly Property DecLineTotal() As Double
            Get
                ' The total is signed. With cost 2.5, actual 8 and book 10 it is 2.5 * (8 - 10) =
                ' -5. A count above book gives a positive total, and equal quantities give 0.
                Return DecCostPrice * (DecActualQty - DecBookQty)
            End Get
        End Property


        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' A missing or empty English description is replaced by the sentinel text.
                If (String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn)) Then
                    Return "Item NOT Found!"
                Else
                    Return Me.InventoryItem.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrDescriptionAr() As String
            Get
                ' The Arabic getter returns the same English sentinel text when the Arabic
                ' description is missing.
                If (String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionAr)) Then
                    Return "Item NOT Found!"
                Else
                    Return Me.InventoryItem.StrDescriptionAr
                End If
            End Get
        End Property


        Public ReadOnly Property DecDifference() As Double
            Get
                ' Computed the same way as inside DecLineTotal, without the price. For example,
                ' actual 12 and book 10 give 2, and actual 7 and book 10 give -3.
                Return (DecActualQty - DecBookQty)
            End Get
        End Property

#End Region

    End Class
End Namespace
