' Maps each StockWasteDetailFieldIndex member to an EntityField for StockWasteDetailEntity. Each
' shared read-only property calls EntityFieldFactory.Create on every read. The class has no state
' and needs no instance, so properties can be read independently and in any order.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockWasteDetailEntity</summary>
    Public Class StockWasteDetailFields
        #Region "SetClass"


        ''' <summary>
        ''' Apart from StrStockWasteId, the property names here match StockTransferDetailFields one
        ''' for one, though each is bound to a different index enum.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.CntId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Resolved through the detail enum, this targets StockWasteDetailEntity.
        ''' StockWasteFields.StrStockWasteId shares the name but points at StockWasteEntity's field.
        ''' </summary>
        Public Shared ReadOnly Property StrStockWasteId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.StrStockWasteId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntLineNo() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.IntLineNo), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntSort() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.IntSort), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrProductId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.StrProductId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.StrUnitAbbreviation), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecQty() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.DecQty), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecCostPrice() As EntityField
            Get
                ' If the factory returns something that is not an EntityField, CType raises
                ' InvalidCastException here. Option Strict Off does not relax an explicit CType.
                Return CType(EntityFieldFactory.Create(StockWasteDetailFieldIndex.DecCostPrice), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
