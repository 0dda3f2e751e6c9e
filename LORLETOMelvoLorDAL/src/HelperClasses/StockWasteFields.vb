' Provides StockWasteEntity's fields as shared read-only EntityField properties. Each getter
' passes its StockWasteFieldIndex member to EntityFieldFactory.Create and casts the result with
' CType. No state is kept, so reads are independent and need no order. The property set matches
' StockTransferFields except that it has StrStockWasteId in place of StrStockTransferId and lacks
' StrWarehouseToId and IntMaxLineNoDetail, so code written against that class cannot assume those
' exist here.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockWasteEntity</summary>
    Public Class StockWasteFields
        #Region "SetClass"


        ''' <summary>
        ''' Read through the class name, for example StockWasteFields.CntId. The property has no
        ''' setter, so callers cannot swap the field definition.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.CntId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Bound to StockWasteFieldIndex, this is StockWasteEntity's field. The same-named property
        ''' on StockWasteDetailFields resolves to StockWasteDetailEntity instead.
        ''' </summary>
        Public Shared ReadOnly Property StrStockWasteId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrStockWasteId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrOriginalDocument() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrOriginalDocument), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrOriginalDocumentType), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.DtmDate), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' Only this From warehouse property exists in this class; there is no matching To property
        ''' to pair it with.
        ''' </summary>
        Public Shared ReadOnly Property StrWarehouseFromId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrWarehouseFromId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrRemarks() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrRemarks), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' BlnPosted, DtmPostedDate and BlnVoid are plain accessors; this class neither sets nor
        ''' checks their values.
        ''' </summary>
        Public Shared ReadOnly Property BlnPosted() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.BlnPosted), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmPostedDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.DtmPostedDate), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrGeneralLedgerId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property BlnVoid() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.BlnVoid), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.SintRecVer), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.DtmDateEntered), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrUserName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrTerminalName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' Each read calls the factory again, with no caching here. Keep one variable if
                ' the same field object must be reused across expressions.
                Return CType(EntityFieldFactory.Create(StockWasteFieldIndex.StrVer), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
