' Resolves a related-field name into the relation chain used to join InventoryItem to that related
' data, and writes this entity's related collections, related single entities and their fetch
' flags into a SerializationInfo. GetRelationsForField is stateless: it only builds a new
' RelationCollection from the shared Relations members of this class and of the intermediate
' entity classes. GetObjectData reads the instance's member fields, and the MarkedForDeletion
' state decides whether related objects are written or replaced by Nothing. It writes its own
' entries first and then hands the same info object to the base class, so every key added here
' shares one namespace with the base class's keys.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
Partial Public MustInherit Class InventoryItemEntityBase
    Inherits CommonEntityBase


    ''' <summary> Retrieves the relations to use for the related field with the given name.</summary>
    Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
        ' A fresh collection is built on every call, so callers can append to or alter the result
        ' without affecting later calls. There is no Case Else, so a name that matches none of the
        ' cases, including Nothing or an empty string, returns this empty collection rather than
        ' throwing.
        Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
        ' Two shapes of result come out of this Select: direct relation names add exactly one
        ' relation, while the names ending in "Via" plus an intermediate entity add two relations
        ' forming a path through that intermediate entity.
        Select Case fieldName
            ' Category, Manufacturer and UnitOfMeasurement each add one relation, taken from this
            ' class's own shared Relations, toward a single related entity, without alias names.
            Case "Category"
                toReturn.Add(Relations.CategoryEntityUsingStrProductCategory)
            Case "Manufacturer"
                toReturn.Add(Relations.ManufacturerEntityUsingStrManufacturerId)
            Case "UnitOfMeasurement"
                toReturn.Add(Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement)
            ' The detail-type names each add one relation keyed on the product id, which links
            ' this item to the rows of that detail entity. Each case adds one relation with no
            ' alias.
            Case "CustomerDeliveryNoteDetail"
                toReturn.Add(Relations.CustomerDeliveryNoteDetailEntityUsingStrProductId)
            Case "CustomerQuotationDetail"
                toReturn.Add(Relations.CustomerQuotationDetailEntityUsingStrProductId)
            Case "CustomerReturnDetail"
                toReturn.Add(Relations.CustomerReturnDetailEntityUsingStrProductId)
            Case "CustomerSaleDetail"
                toReturn.Add(Relations.CustomerSaleDetailEntityUsingStrProductId)
            Case "InventoryStock"
                ' The InventoryStock relation added here is the same relation object used as the
                ' first hop of "WarehouseCollectionViaInventoryStock" further down, where it gets
                ' aliases.
                toReturn.Add(Relations.InventoryStockEntityUsingStrProductId)
            Case "Posdetail"
                toReturn.Add(Relations.PosdetailEntityUsingStrProductId)
            Case "PurchaseDetail"
                toReturn.Add(Relations.PurchaseDetailEntityUsingStrProductId)
            Case "PurchaseOrderDetail"
                toReturn.Add(Relations.PurchaseOrderDetailEntityUsingStrProductId)
            Case "PurchaseReturnDetail"
                toReturn.Add(Relations.PurchaseReturnDetailEntityUsingStrProductId)
            Case "RequestForProposalDetail"
                toReturn.Add(Relations.RequestForProposalDetailEntityUsingStrProductId)
            Case "StockAdjustmentDetail"
                toReturn.Add(Relations.StockAdjustmentDetailEntityUsingStrProductId)
            Case "StockTransferDetail"
                toReturn.Add(Relations.StockTransferDetailEntityUsingStrProductId)
            Case "StockWasteDetail"
                toReturn.Add(Relations.StockWasteDetailEntityUsingStrProductId)
            ' For a "Via" name the first relation runs from alias "InventoryItemEntity__" to the
            ' intermediate alias, and the second starts at that same intermediate alias. The
            ' matching alias string is what joins the two hops together, so renaming one side
            ' without the other breaks the path.
            Case "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail"
                ' JoinHint.None adds no join-type preference of its own, leaving the join type to
                ' the framework's default handling.
                toReturn.Add(Relations.CustomerDeliveryNoteDetailEntityUsingStrProductId, "InventoryItemEntity__", "CustomerDeliveryNoteDetail_", JoinHint.None)
                ' The end alias is String.Empty, so the final target entity in this chain carries
                ' no alias while the start entity and the intermediate do.
                toReturn.Add(CustomerDeliveryNoteDetailEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteDetail_", String.Empty, JoinHint.None)
            Case "CustomerQuotationCollectionViaCustomerQuotationDetail"
                toReturn.Add(Relations.CustomerQuotationDetailEntityUsingStrProductId, "InventoryItemEntity__", "CustomerQuotationDetail_", JoinHint.None)
                toReturn.Add(CustomerQuotationDetailEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerQuotationId, "CustomerQuotationDetail_", String.Empty, JoinHint.None)
            Case "CustomerReturnCollectionViaCustomerReturnDetail"
                toReturn.Add(Relations.CustomerReturnDetailEntityUsingStrProductId, "InventoryItemEntity__", "CustomerReturnDetail_", JoinHint.None)
                toReturn.Add(CustomerReturnDetailEntityBase.Relations.CustomerReturnEntityUsingStrCustomerReturnId, "CustomerReturnDetail_", String.Empty, JoinHint.None)
            Case "CustomerSaleCollectionViaCustomerSaleDetail"
                toReturn.Add(Relations.CustomerSaleDetailEntityUsingStrProductId, "InventoryItemEntity__", "CustomerSaleDetail_", JoinHint.None)
                toReturn.Add(CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId, "CustomerSaleDetail_", String.Empty, JoinHint.None)
            ' Traced example: "PosCollectionViaPosdetail" returns two relations,
            ' InventoryItemEntity__ to Posdetail_ using PosdetailEntityUsingStrProductId, then
            ' Posdetail_ to the unaliased Pos entity using
            ' PosdetailEntityBase.Relations.PosEntityUsingStrPosid.
            Case "PosCollectionViaPosdetail"
                toReturn.Add(Relations.PosdetailEntityUsingStrProductId, "InventoryItemEntity__", "Posdetail_", JoinHint.None)
                ' The second hop comes from the intermediate class's own shared Relations
                ' (PosdetailEntityBase here), not from this class's Relations, because that
                ' relation starts at the detail entity.
                toReturn.Add(PosdetailEntityBase.Relations.PosEntityUsingStrPosid, "Posdetail_", String.Empty, JoinHint.None)
            Case "PurchaseCollectionViaPurchaseDetail"
                toReturn.Add(Relations.PurchaseDetailEntityUsingStrProductId, "InventoryItemEntity__", "PurchaseDetail_", JoinHint.None)
                toReturn.Add(PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseDetail_", String.Empty, JoinHint.None)
            Case "PurchaseOrderCollectionViaPurchaseOrderDetail"
                toReturn.Add(Relations.PurchaseOrderDetailEntityUsingStrProductId, "InventoryItemEntity__", "PurchaseOrderDetail_", JoinHint.None)
                toReturn.Add(PurchaseOrderDetailEntityBase.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId, "PurchaseOrderDetail_", String.Empty, JoinHint.None)
            Case "PurchaseReturnCollectionViaPurchaseReturnDetail"
                toReturn.Add(Relations.PurchaseReturnDetailEntityUsingStrProductId, "InventoryItemEntity__", "PurchaseReturnDetail_", JoinHint.None)
                toReturn.Add(PurchaseReturnDetailEntityBase.Relations.PurchaseReturnEntityUsingStrPurchaseReturnId, "PurchaseReturnDetail_", String.Empty, JoinHint.None)
            ' Same two-hop pattern as the others, though the second relation is named with
            ' StrRfpid rather than the longer id name used by most other cases.
            Case "RequestForProposalCollectionViaRequestForProposalDetail"
                toReturn.Add(Relations.RequestForProposalDetailEntityUsingStrProductId, "InventoryItemEntity__", "RequestForProposalDetail_", JoinHint.None)
                toReturn.Add(RequestForProposalDetailEntityBase.Relations.RequestForProposalEntityUsingStrRfpid, "RequestForProposalDetail_", String.Empty, JoinHint.None)
            Case "StockAdjustmentCollectionViaStockAdjustmentDetail"
                toReturn.Add(Relations.StockAdjustmentDetailEntityUsingStrProductId, "InventoryItemEntity__", "StockAdjustmentDetail_", JoinHint.None)
                toReturn.Add(StockAdjustmentDetailEntityBase.Relations.StockAdjustmentEntityUsingStrStockAdjustmentId, "StockAdjustmentDetail_", String.Empty, JoinHint.None)
            Case "StockTransferCollectionViaStockTransferDetail"
                toReturn.Add(Relations.StockTransferDetailEntityUsingStrProductId, "InventoryItemEntity__", "StockTransferDetail_", JoinHint.None)
                toReturn.Add(StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId, "StockTransferDetail_", String.Empty, JoinHint.None)
            Case "StockWasteCollectionViaStockWasteDetail"
                toReturn.Add(Relations.StockWasteDetailEntityUsingStrProductId, "InventoryItemEntity__", "StockWasteDetail_", JoinHint.None)
                toReturn.Add(StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId, "StockWasteDetail_", String.Empty, JoinHint.None)
            ' Unlike the other "Via" cases, the intermediate entity here is InventoryStock rather
            ' than a detail entity, and the far end is Warehouse reached through
            ' InventoryStockEntityBase.Relations.
            Case "WarehouseCollectionViaInventoryStock"
                toReturn.Add(Relations.InventoryStockEntityUsingStrProductId, "InventoryItemEntity__", "InventoryStock_", JoinHint.None)
                toReturn.Add(InventoryStockEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "InventoryStock_", String.Empty, JoinHint.None)
        End Select
        ' The collection holds zero, one or two relations depending on which case matched.
        Return toReturn
    End Function


#Region "ISerializable Members"


    ''' <summary> Override which gets the info for serializing this object to the passed SerializationInfo object </summary>
    ''' <remarks>Please read the remarks for this Sub in the base class.</remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        'member collections: 
        Dim toSerializeWithCollection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection = Nothing
        ' Holds the single related entity currently being written. It is declared up front
        ' alongside the collection variable and reset before each entity block.
        Dim toSerializeWithEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
        ' Each block begins by resetting the holder to Nothing so that, when the entity is marked
        ' for deletion, Nothing is written instead of whatever the previous block left in the
        ' variable.
        toSerializeWithCollection = Nothing
        ' An entity marked for deletion serializes its related collections as Nothing. The key is
        ' still written, so the reading side finds every name whether or not the entity was
        ' deleted.
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerDeliveryNoteDetail
        End If
        ' The key strings written here must match, character for character, the names the reading
        ' side asks for. SerializationInfo.GetValue throws when a requested name is absent, and
        ' AddValue throws when the same name is added twice in one call.
        info.AddValue("_customerDeliveryNoteDetail", toSerializeWithCollection)
        ' The always-fetch and already-fetched flags are written unconditionally, even for an
        ' entity marked for deletion, so fetch state survives the round trip while the related
        ' objects do not.
        info.AddValue("_alwaysFetchCustomerDeliveryNoteDetail", Me._alwaysFetchCustomerDeliveryNoteDetail)
        info.AddValue("_alreadyFetchedCustomerDeliveryNoteDetail", Me._alreadyFetchedCustomerDeliveryNoteDetail)
        ' The same three-step pattern repeats for every related collection. Reset the holder, take
        ' the field only when the entity is not marked for deletion, then write the collection and
        ' its two fetch flags.
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerQuotationDetail
        End If
        info.AddValue("_customerQuotationDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerQuotationDetail", Me._alwaysFetchCustomerQuotationDetail)
        info.AddValue("_alreadyFetchedCustomerQuotationDetail", Me._alreadyFetchedCustomerQuotationDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerReturnDetail
        End If
        info.AddValue("_customerReturnDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerReturnDetail", Me._alwaysFetchCustomerReturnDetail)
        info.AddValue("_alreadyFetchedCustomerReturnDetail", Me._alreadyFetchedCustomerReturnDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerSaleDetail
        End If
        info.AddValue("_customerSaleDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerSaleDetail", Me._alwaysFetchCustomerSaleDetail)
        info.AddValue("_alreadyFetchedCustomerSaleDetail", Me._alreadyFetchedCustomerSaleDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            ' The InventoryStock collection field is serialized separately from
            ' _warehouseCollectionViaInventoryStock below, even though both are reached through
            ' the same InventoryStock relation.
            toSerializeWithCollection = Me._inventoryStock
        End If
        info.AddValue("_inventoryStock", toSerializeWithCollection)
        info.AddValue("_alwaysFetchInventoryStock", Me._alwaysFetchInventoryStock)
        info.AddValue("_alreadyFetchedInventoryStock", Me._alreadyFetchedInventoryStock)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._posdetail
        End If
        ' The key string matches the field name exactly, including the casing of "posdetail", and
        ' the reading side must use that same casing.
        info.AddValue("_posdetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPosdetail", Me._alwaysFetchPosdetail)
        info.AddValue("_alreadyFetchedPosdetail", Me._alreadyFetchedPosdetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseDetail
        End If
        info.AddValue("_purchaseDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseDetail", Me._alwaysFetchPurchaseDetail)
        info.AddValue("_alreadyFetchedPurchaseDetail", Me._alreadyFetchedPurchaseDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseOrderDetail
        End If
        info.AddValue("_purchaseOrderDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseOrderDetail", Me._alwaysFetchPurchaseOrderDetail)
        info.AddValue("_alreadyFetchedPurchaseOrderDetail", Me._alreadyFetchedPurchaseOrderDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseReturnDetail
        End If
        info.AddValue("_purchaseReturnDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseReturnDetail", Me._alwaysFetchPurchaseReturnDetail)
        info.AddValue("_alreadyFetchedPurchaseReturnDetail", Me._alreadyFetchedPurchaseReturnDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._requestForProposalDetail
        End If
        info.AddValue("_requestForProposalDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchRequestForProposalDetail", Me._alwaysFetchRequestForProposalDetail)
        info.AddValue("_alreadyFetchedRequestForProposalDetail", Me._alreadyFetchedRequestForProposalDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockAdjustmentDetail
        End If
        info.AddValue("_stockAdjustmentDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockAdjustmentDetail", Me._alwaysFetchStockAdjustmentDetail)
        info.AddValue("_alreadyFetchedStockAdjustmentDetail", Me._alreadyFetchedStockAdjustmentDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockTransferDetail
        End If
        info.AddValue("_stockTransferDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockTransferDetail", Me._alwaysFetchStockTransferDetail)
        info.AddValue("_alreadyFetchedStockTransferDetail", Me._alreadyFetchedStockTransferDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockWasteDetail
        End If
        info.AddValue("_stockWasteDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockWasteDetail", Me._alwaysFetchStockWasteDetail)
        info.AddValue("_alreadyFetchedStockWasteDetail", Me._alreadyFetchedStockWasteDetail)
        ' From here on the collections are the many-to-many "Via" sets that GetRelationsForField
        ' resolves with two hops. They follow the same deletion rule and write the same pair of
        ' flags as the direct detail collections.
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail
        End If
        info.AddValue("_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", Me._alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail)
        info.AddValue("_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", Me._alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerQuotationCollectionViaCustomerQuotationDetail
        End If
        info.AddValue("_customerQuotationCollectionViaCustomerQuotationDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail", Me._alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail)
        info.AddValue("_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail", Me._alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerReturnCollectionViaCustomerReturnDetail
        End If
        info.AddValue("_customerReturnCollectionViaCustomerReturnDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail", Me._alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail)
        info.AddValue("_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail", Me._alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._customerSaleCollectionViaCustomerSaleDetail
        End If
        info.AddValue("_customerSaleCollectionViaCustomerSaleDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail", Me._alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail)
        info.AddValue("_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail", Me._alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            ' The Pos collection key keeps the field's exact spelling and casing,
            ' "_posCollectionViaPosdetail". Adding or renaming a collection means changing both
            ' the writer here and the matching reader.
            toSerializeWithCollection = Me._posCollectionViaPosdetail
        End If
        info.AddValue("_posCollectionViaPosdetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPosCollectionViaPosdetail", Me._alwaysFetchPosCollectionViaPosdetail)
        info.AddValue("_alreadyFetchedPosCollectionViaPosdetail", Me._alreadyFetchedPosCollectionViaPosdetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseCollectionViaPurchaseDetail
        End If
        info.AddValue("_purchaseCollectionViaPurchaseDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseCollectionViaPurchaseDetail", Me._alwaysFetchPurchaseCollectionViaPurchaseDetail)
        info.AddValue("_alreadyFetchedPurchaseCollectionViaPurchaseDetail", Me._alreadyFetchedPurchaseCollectionViaPurchaseDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseOrderCollectionViaPurchaseOrderDetail
        End If
        info.AddValue("_purchaseOrderCollectionViaPurchaseOrderDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail", Me._alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail)
        info.AddValue("_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail", Me._alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._purchaseReturnCollectionViaPurchaseReturnDetail
        End If
        info.AddValue("_purchaseReturnCollectionViaPurchaseReturnDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail", Me._alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail)
        info.AddValue("_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail", Me._alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._requestForProposalCollectionViaRequestForProposalDetail
        End If
        info.AddValue("_requestForProposalCollectionViaRequestForProposalDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail", Me._alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail)
        info.AddValue("_alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail", Me._alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockAdjustmentCollectionViaStockAdjustmentDetail
        End If
        info.AddValue("_stockAdjustmentCollectionViaStockAdjustmentDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail", Me._alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail)
        info.AddValue("_alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail", Me._alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockTransferCollectionViaStockTransferDetail
        End If
        info.AddValue("_stockTransferCollectionViaStockTransferDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockTransferCollectionViaStockTransferDetail", Me._alwaysFetchStockTransferCollectionViaStockTransferDetail)
        info.AddValue("_alreadyFetchedStockTransferCollectionViaStockTransferDetail", Me._alreadyFetchedStockTransferCollectionViaStockTransferDetail)
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._stockWasteCollectionViaStockWasteDetail
        End If
        info.AddValue("_stockWasteCollectionViaStockWasteDetail", toSerializeWithCollection)
        info.AddValue("_alwaysFetchStockWasteCollectionViaStockWasteDetail", Me._alwaysFetchStockWasteCollectionViaStockWasteDetail)
        info.AddValue("_alreadyFetchedStockWasteCollectionViaStockWasteDetail", Me._alreadyFetchedStockWasteCollectionViaStockWasteDetail)
        ' This is the last collection block. After it the holder switches to toSerializeWithEntity
        ' for the single related entities.
        toSerializeWithCollection = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithCollection = Me._warehouseCollectionViaInventoryStock
        End If
        info.AddValue("_warehouseCollectionViaInventoryStock", toSerializeWithCollection)
        info.AddValue("_alwaysFetchWarehouseCollectionViaInventoryStock", Me._alwaysFetchWarehouseCollectionViaInventoryStock)
        info.AddValue("_alreadyFetchedWarehouseCollectionViaInventoryStock", Me._alreadyFetchedWarehouseCollectionViaInventoryStock)
        'member entities: 
        toSerializeWithEntity = Nothing
        ' The single related entities use the same MarkedForDeletion rule, so a deleted entity
        ' writes Nothing for Category, Manufacturer and UnitOfMeasurement.
        If Not Me.MarkedForDeletion Then
            toSerializeWithEntity = Me._category
        End If
        info.AddValue("_category", toSerializeWithEntity)
        ' Entity references carry one extra flag beyond the two fetch flags. The
        ' ReturnsNewIfNotFound value is written unconditionally, so four entries are added per
        ' related entity against three per collection.
        info.AddValue("_categoryReturnsNewIfNotFound", Me._categoryReturnsNewIfNotFound)
        info.AddValue("_alwaysFetchCategory", Me._alwaysFetchCategory)
        info.AddValue("_alreadyFetchedCategory", Me._alreadyFetchedCategory)
        toSerializeWithEntity = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithEntity = Me._manufacturer
        End If
        ' The Manufacturer block writes the same four keys as Category, each with the field's own
        ' name.
        info.AddValue("_manufacturer", toSerializeWithEntity)
        info.AddValue("_manufacturerReturnsNewIfNotFound", Me._manufacturerReturnsNewIfNotFound)
        info.AddValue("_alwaysFetchManufacturer", Me._alwaysFetchManufacturer)
        info.AddValue("_alreadyFetchedManufacturer", Me._alreadyFetchedManufacturer)
        toSerializeWithEntity = Nothing
        If Not Me.MarkedForDeletion Then
            toSerializeWithEntity = Me._unitOfMeasurement
        End If
        ' UnitOfMeasurement is the last member written by this override. Any further related
        ' entity needs its own block of four AddValue calls here.
        info.AddValue("_unitOfMeasurement", toSerializeWithEntity)
        info.AddValue("_unitOfMeasurementReturnsNewIfNotFound", Me._unitOfMeasurementReturnsNewIfNotFound)
        info.AddValue("_alwaysFetchUnitOfMeasurement", Me._alwaysFetchUnitOfMeasurement)
        info.AddValue("_alreadyFetchedUnitOfMeasurement", Me._alreadyFetchedUnitOfMeasurement)


        ' The base implementation runs last and adds its entries to the same info object. None of
        ' the key names used above may also be added there, or AddValue will throw on the
        ' duplicate.
        MyBase.GetObjectData(info, context)
    End Sub
#End Region

End Class

End Namespace
