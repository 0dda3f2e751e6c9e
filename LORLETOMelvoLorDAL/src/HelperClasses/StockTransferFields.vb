' Turns each StockTransferFieldIndex member into an EntityField for StockTransferEntity through a
' shared read-only property. The getter calls EntityFieldFactory.Create and casts the result with
' CType. The class holds no fields, so every read goes straight to the factory and properties may
' be read in any order. Its field set resembles StockAdjustmentFields and StockWasteFields, but
' each property is bound to this class's own index enum and therefore to this entity only.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses


    ''<summary>Field Creation Class for entity StockTransferEntity</summary>
    Public Class StockTransferFields
        #Region "SetClass"


        ''' <summary>
        ''' The property name and the enum member it passes match one to one. A rename on either
        ''' side has to be mirrored here, or the class will not compile against the enum.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' Nothing is cached between reads, so each access repeats the factory call. A
                ' failed cast from an unexpected factory result surfaces as InvalidCastException
                ' at this line.
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.CntId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrStockTransferId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrStockTransferId), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' StrOriginalDocument and StrOriginalDocumentType come from two separate index members.
        ''' The same pair of names appears on StockWasteFields but not on StockAdjustmentFields.
        ''' </summary>
        Public Shared ReadOnly Property StrOriginalDocument() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrOriginalDocument), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrOriginalDocumentType), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.DtmDate), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' This class exposes both StrWarehouseFromId and StrWarehouseToId. StockAdjustmentFields
        ''' has a single StrWarehouseId, and StockWasteFields has only StrWarehouseFromId, so code
        ''' written against either of those classes cannot reuse these names unchanged.
        ''' </summary>
        Public Shared ReadOnly Property StrWarehouseFromId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrWarehouseFromId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrWarehouseToId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrWarehouseToId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrRemarks() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrRemarks), EntityField)
            End Get
        End Property

        ''' <summary>
        ''' IntMaxLineNoDetail is only a field accessor here; nothing in this class reads or updates
        ''' its value.
        ''' </summary>
        Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.IntMaxLineNoDetail), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property BlnPosted() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.BlnPosted), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmPostedDate() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.DtmPostedDate), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrGeneralLedgerId), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property BlnVoid() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.BlnVoid), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.SintRecVer), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.DtmDateEntered), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrUserName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrTerminalName), EntityField)
            End Get
        End Property

        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' Any new field property would follow this same shape: a Shared ReadOnly getter
                ' that passes the matching StockTransferFieldIndex member to the factory and casts
                ' the result to EntityField.
                Return CType(EntityFieldFactory.Create(StockTransferFieldIndex.StrVer), EntityField)
            End Get
        End Property


#End Region
    End Class

End Namespace
