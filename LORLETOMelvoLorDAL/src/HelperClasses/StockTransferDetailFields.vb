' Gives shared, read-only access to each StockTransferDetailEntity field as an EntityField. Each
' one is built on demand by EntityFieldFactory.Create from the StockTransferDetailFieldIndex
' member of the same name. No instance or shared state is involved, so any property can be read at
' any time.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockTransferDetailEntity</summary>
    Public Class StockTransferDetailFields
        #Region "SetClass"


        Public Shared ReadOnly Property CntId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.CntId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' This name also exists on StockTransferFields, where it resolves through
        ''' StockTransferFieldIndex to StockTransferEntity. Picking the wrong class puts the other
        ''' entity's field into the expression.
        ''' </summary>
        Public Shared ReadOnly Property StrStockTransferId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.StrStockTransferId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntLineNo() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.IntLineNo), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntSort() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.IntSort), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrProductId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.StrProductId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.StrUnitAbbreviation), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' StockAdjustmentDetailFields exposes DecBookQty and DecActualQty, but this class has a
        ''' single DecQty property. Code shared between the two detail types therefore cannot use
        ''' the same property name for quantity.
        ''' </summary>
        Public Shared ReadOnly Property DecQty() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.DecQty), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecCostPrice() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferDetailFieldIndex.DecCostPrice), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
