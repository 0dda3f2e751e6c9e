' Supplies one shared, read-only property for each StockAdjustmentDetailEntity field. Each getter
' turns a StockAdjustmentDetailFieldIndex member into an EntityField through
' EntityFieldFactory.Create, so callers get the ORM's field object without holding an entity
' instance. The class keeps no state of its own, so the properties can be read in any order.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockAdjustmentDetailEntity</summary>
    Public Class StockAdjustmentDetailFields
        #Region "SetClass"


        ''' <summary>
        ''' Every property here follows the same pattern: the enum member passed to the factory has
        ''' the same name as the property. Adding or renaming a field means keeping this class in
        ''' step with StockAdjustmentDetailFieldIndex, or it stops compiling.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' The factory is called on every read and nothing is cached here. CType turns the
                ' result into EntityField and throws InvalidCastException at run time if the
                ' factory returns an object of another type.
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.CntId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Built from the detail index enum, this names the field on StockAdjustmentDetailEntity.
        ''' StockAdjustmentFields has a property with the same name that resolves to
        ''' StockAdjustmentEntity's field instead, so the two are not interchangeable.
        ''' </summary>
        Public Shared ReadOnly Property StrStockAdjustmentId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.StrStockAdjustmentId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntLineNo() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.IntLineNo), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property IntSort() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.IntSort), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrProductId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.StrProductId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.StrUnitAbbreviation), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecBookQty() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.DecBookQty), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecActualQty() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.DecActualQty), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DecCostPrice() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentDetailFieldIndex.DecCostPrice), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
