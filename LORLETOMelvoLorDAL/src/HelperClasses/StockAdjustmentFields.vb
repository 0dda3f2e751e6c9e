' Exposes the fields of StockAdjustmentEntity as shared read-only properties. Each one maps a
' StockAdjustmentFieldIndex member to an EntityField through EntityFieldFactory.Create and a CType
' cast. Control passes from the getter straight to the factory and back, with no state held in
' between, so no call order is required. It mirrors StockAdjustmentDetailFields but targets a
' different entity and enum, so properties that share a name across the two classes still yield
' different fields.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockAdjustmentEntity</summary>
    Public Class StockAdjustmentFields
        #Region "SetClass"


        ''' <summary>
        ''' Being Shared, this and the other properties are read through the class name, for example
        ''' StockAdjustmentFields.CntId. There is no setter, so callers cannot replace the field
        ''' definition.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' Option Strict Off above would let an implicit conversion compile. The explicit
                ' CType keeps the conversion visible and still fails with InvalidCastException if
                ' the factory's result is not an EntityField.
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.CntId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Resolves through StockAdjustmentFieldIndex, so it targets StockAdjustmentEntity.
        ''' StockAdjustmentDetailFields.StrStockAdjustmentId has the same name but resolves through
        ''' the detail enum to StockAdjustmentDetailEntity.
        ''' </summary>
        Public Shared ReadOnly Property StrStockAdjustmentId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrStockAdjustmentId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.DtmDate), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrWarehouseId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrWarehouseId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrRemarks() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrRemarks), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Each property names its enum member explicitly, so the order of the properties in this
        ''' class has no effect on which field each one returns.
        ''' </summary>
        Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.IntMaxLineNoDetail), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property BlnPosted() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.BlnPosted), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmPostedDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.DtmPostedDate), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrGeneralLedgerId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property BlnVoid() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.BlnVoid), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.SintRecVer), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.DtmDateEntered), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrUserName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrTerminalName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' Each getter calls the factory anew. Code that needs one field object across
                ' several expressions should read the property once and reuse the variable, rather
                ' than assume two reads give the same instance.
                Return CType(EntityFieldFactory.Create(StockAdjustmentFieldIndex.StrVer), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
