' Rebuilds an inventory item entity from serialized data and keeps its cached related data
' consistent afterwards. The deserialization constructor restores the base state first. It then
' restores every related collection and every single related entity together with its fetch flags,
' and finishes by handing the project's field and persistence info providers to the base fixup.
' When a foreign-key field changes, PerformDesyncSetupFKFieldChange drops the matching related
' entity and clears its fetched flag. After an XML read, PostReadXmlFixups recomputes every
' fetched flag from what was actually loaded.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
	Partial Public MustInherit Class InventoryItemEntityBase
		Inherits CommonEntityBase
#Region "Private Member Declarations"
#End Region

#Region "Deserialization code"
		''' <summary>
		''' Serialization constructor, called by the runtime when an instance is deserialized rather
		''' than built by application code. Each value is looked up by name in the
		''' SerializationInfo, so the order of the reads below does not matter. Every name must
		''' match exactly what the serializing side wrote. A missing name makes GetValue or
		''' GetBoolean throw a SerializationException. A stored value of an unexpected type makes
		''' DirectCast throw an InvalidCastException.
		''' </summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			' The base constructor runs first so that the inherited entity state exists before
			' this class's related-data fields are filled in.
			MyBase.New(info, context)
			' Each related collection is restored as three values: the collection itself, the flag
			' that asks for it to be fetched whenever the entity is fetched, and the flag
			' recording that it has already been fetched. A stored Nothing stays Nothing here,
			' because DirectCast of Nothing succeeds.
			Me._customerDeliveryNoteDetail = DirectCast(info.GetValue("_customerDeliveryNoteDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteDetailCollection)
			Me._alwaysFetchCustomerDeliveryNoteDetail = info.GetBoolean("_alwaysFetchCustomerDeliveryNoteDetail")
			Me._alreadyFetchedCustomerDeliveryNoteDetail = info.GetBoolean("_alreadyFetchedCustomerDeliveryNoteDetail")

			' Same three-value pattern as the delivery note detail collection, keyed by the
			' quotation detail field names.
			Me._customerQuotationDetail = DirectCast(info.GetValue("_customerQuotationDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection)
			Me._alwaysFetchCustomerQuotationDetail = info.GetBoolean("_alwaysFetchCustomerQuotationDetail")
			Me._alreadyFetchedCustomerQuotationDetail = info.GetBoolean("_alreadyFetchedCustomerQuotationDetail")

			Me._customerReturnDetail = DirectCast(info.GetValue("_customerReturnDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection)
			Me._alwaysFetchCustomerReturnDetail = info.GetBoolean("_alwaysFetchCustomerReturnDetail")
			Me._alreadyFetchedCustomerReturnDetail = info.GetBoolean("_alreadyFetchedCustomerReturnDetail")

			Me._customerSaleDetail = DirectCast(info.GetValue("_customerSaleDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection)
			Me._alwaysFetchCustomerSaleDetail = info.GetBoolean("_alwaysFetchCustomerSaleDetail")
			Me._alreadyFetchedCustomerSaleDetail = info.GetBoolean("_alreadyFetchedCustomerSaleDetail")

			' The inventory stock collection follows the same pattern. The warehouse collection
			' restored further down is named as reached through it.
			Me._inventoryStock = DirectCast(info.GetValue("_inventoryStock", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection)
			Me._alwaysFetchInventoryStock = info.GetBoolean("_alwaysFetchInventoryStock")
			Me._alreadyFetchedInventoryStock = info.GetBoolean("_alreadyFetchedInventoryStock")

			Me._posdetail = DirectCast(info.GetValue("_posdetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection)
			Me._alwaysFetchPosdetail = info.GetBoolean("_alwaysFetchPosdetail")
			Me._alreadyFetchedPosdetail = info.GetBoolean("_alreadyFetchedPosdetail")

			Me._purchaseDetail = DirectCast(info.GetValue("_purchaseDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection)
			Me._alwaysFetchPurchaseDetail = info.GetBoolean("_alwaysFetchPurchaseDetail")
			Me._alreadyFetchedPurchaseDetail = info.GetBoolean("_alreadyFetchedPurchaseDetail")

			Me._purchaseOrderDetail = DirectCast(info.GetValue("_purchaseOrderDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection)
			Me._alwaysFetchPurchaseOrderDetail = info.GetBoolean("_alwaysFetchPurchaseOrderDetail")
			Me._alreadyFetchedPurchaseOrderDetail = info.GetBoolean("_alreadyFetchedPurchaseOrderDetail")

			Me._purchaseReturnDetail = DirectCast(info.GetValue("_purchaseReturnDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection)
			Me._alwaysFetchPurchaseReturnDetail = info.GetBoolean("_alwaysFetchPurchaseReturnDetail")
			Me._alreadyFetchedPurchaseReturnDetail = info.GetBoolean("_alreadyFetchedPurchaseReturnDetail")

			Me._requestForProposalDetail = DirectCast(info.GetValue("_requestForProposalDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection)
			Me._alwaysFetchRequestForProposalDetail = info.GetBoolean("_alwaysFetchRequestForProposalDetail")
			Me._alreadyFetchedRequestForProposalDetail = info.GetBoolean("_alreadyFetchedRequestForProposalDetail")

			Me._stockAdjustmentDetail = DirectCast(info.GetValue("_stockAdjustmentDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection)
			Me._alwaysFetchStockAdjustmentDetail = info.GetBoolean("_alwaysFetchStockAdjustmentDetail")
			Me._alreadyFetchedStockAdjustmentDetail = info.GetBoolean("_alreadyFetchedStockAdjustmentDetail")

			Me._stockTransferDetail = DirectCast(info.GetValue("_stockTransferDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection)
			Me._alwaysFetchStockTransferDetail = info.GetBoolean("_alwaysFetchStockTransferDetail")
			Me._alreadyFetchedStockTransferDetail = info.GetBoolean("_alreadyFetchedStockTransferDetail")

			Me._stockWasteDetail = DirectCast(info.GetValue("_stockWasteDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection)
			Me._alwaysFetchStockWasteDetail = info.GetBoolean("_alwaysFetchStockWasteDetail")
			Me._alreadyFetchedStockWasteDetail = info.GetBoolean("_alreadyFetchedStockWasteDetail")

			' The collections whose names end in Via… are restored with the same three values as
			' the detail collections above. Each is typed as the collection of the entity named
			' before Via, rather than as a detail collection.
			Me._customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = DirectCast(info.GetValue("_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection)
			Me._alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = info.GetBoolean("_alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail")
			Me._alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = info.GetBoolean("_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail")

			Me._customerQuotationCollectionViaCustomerQuotationDetail = DirectCast(info.GetValue("_customerQuotationCollectionViaCustomerQuotationDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection)
			Me._alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail = info.GetBoolean("_alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail")
			Me._alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = info.GetBoolean("_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail")

			Me._customerReturnCollectionViaCustomerReturnDetail = DirectCast(info.GetValue("_customerReturnCollectionViaCustomerReturnDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection)
			Me._alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail = info.GetBoolean("_alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail")
			Me._alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = info.GetBoolean("_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail")

			Me._customerSaleCollectionViaCustomerSaleDetail = DirectCast(info.GetValue("_customerSaleCollectionViaCustomerSaleDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)
			Me._alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail = info.GetBoolean("_alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail")
			Me._alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = info.GetBoolean("_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail")

			Me._posCollectionViaPosdetail = DirectCast(info.GetValue("_posCollectionViaPosdetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection)
			Me._alwaysFetchPosCollectionViaPosdetail = info.GetBoolean("_alwaysFetchPosCollectionViaPosdetail")
			Me._alreadyFetchedPosCollectionViaPosdetail = info.GetBoolean("_alreadyFetchedPosCollectionViaPosdetail")

			Me._purchaseCollectionViaPurchaseDetail = DirectCast(info.GetValue("_purchaseCollectionViaPurchaseDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection)
			Me._alwaysFetchPurchaseCollectionViaPurchaseDetail = info.GetBoolean("_alwaysFetchPurchaseCollectionViaPurchaseDetail")
			Me._alreadyFetchedPurchaseCollectionViaPurchaseDetail = info.GetBoolean("_alreadyFetchedPurchaseCollectionViaPurchaseDetail")

			Me._purchaseOrderCollectionViaPurchaseOrderDetail = DirectCast(info.GetValue("_purchaseOrderCollectionViaPurchaseOrderDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection)
			Me._alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail = info.GetBoolean("_alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail")
			Me._alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = info.GetBoolean("_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail")

			Me._purchaseReturnCollectionViaPurchaseReturnDetail = DirectCast(info.GetValue("_purchaseReturnCollectionViaPurchaseReturnDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection)
			Me._alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail = info.GetBoolean("_alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail")
			Me._alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = info.GetBoolean("_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail")

			Me._requestForProposalCollectionViaRequestForProposalDetail = DirectCast(info.GetValue("_requestForProposalCollectionViaRequestForProposalDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection)
			Me._alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail = info.GetBoolean("_alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail")
			Me._alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = info.GetBoolean("_alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail")

			Me._stockAdjustmentCollectionViaStockAdjustmentDetail = DirectCast(info.GetValue("_stockAdjustmentCollectionViaStockAdjustmentDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection)
			Me._alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail = info.GetBoolean("_alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail")
			Me._alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = info.GetBoolean("_alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail")

			Me._stockTransferCollectionViaStockTransferDetail = DirectCast(info.GetValue("_stockTransferCollectionViaStockTransferDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection)
			Me._alwaysFetchStockTransferCollectionViaStockTransferDetail = info.GetBoolean("_alwaysFetchStockTransferCollectionViaStockTransferDetail")
			Me._alreadyFetchedStockTransferCollectionViaStockTransferDetail = info.GetBoolean("_alreadyFetchedStockTransferCollectionViaStockTransferDetail")

			Me._stockWasteCollectionViaStockWasteDetail = DirectCast(info.GetValue("_stockWasteCollectionViaStockWasteDetail", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection)
			Me._alwaysFetchStockWasteCollectionViaStockWasteDetail = info.GetBoolean("_alwaysFetchStockWasteCollectionViaStockWasteDetail")
			Me._alreadyFetchedStockWasteCollectionViaStockWasteDetail = info.GetBoolean("_alreadyFetchedStockWasteCollectionViaStockWasteDetail")

			' Last of the collection triples. The single related entities that follow carry a
			' third flag in addition to the two fetch flags.
			Me._warehouseCollectionViaInventoryStock = DirectCast(info.GetValue("_warehouseCollectionViaInventoryStock", GetType(Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			Me._alwaysFetchWarehouseCollectionViaInventoryStock = info.GetBoolean("_alwaysFetchWarehouseCollectionViaInventoryStock")
			Me._alreadyFetchedWarehouseCollectionViaInventoryStock = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaInventoryStock")
			' A single related entity is restored as an object reference that may be Nothing. The
			' AfterSave handler is attached only when a category was stored, so that
			' OnEntityAfterSave runs when the restored category is saved. Attaching a handler to
			' Nothing would throw a NullReferenceException.
			Me._category = DirectCast(info.GetValue("_category", GetType(CategoryEntity)), CategoryEntity)
			If Not Me._category Is Nothing Then
				AddHandler Me._category.AfterSave, AddressOf OnEntityAfterSave
			End If
			' Unlike the collections, single references also restore their ReturnsNewIfNotFound
			' flag. The flags are read after the reference and do not depend on whether it was
			' Nothing.
			Me._categoryReturnsNewIfNotFound = info.GetBoolean("_categoryReturnsNewIfNotFound")
			Me._alwaysFetchCategory = info.GetBoolean("_alwaysFetchCategory")
			Me._alreadyFetchedCategory = info.GetBoolean("_alreadyFetchedCategory")
			' Same pattern as the category: restore the reference, attach the AfterSave handler
			' only when it is not Nothing, then read its three flags.
			Me._manufacturer = DirectCast(info.GetValue("_manufacturer", GetType(ManufacturerEntity)), ManufacturerEntity)
			If Not Me._manufacturer Is Nothing Then
				AddHandler Me._manufacturer.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._manufacturerReturnsNewIfNotFound = info.GetBoolean("_manufacturerReturnsNewIfNotFound")
			Me._alwaysFetchManufacturer = info.GetBoolean("_alwaysFetchManufacturer")
			Me._alreadyFetchedManufacturer = info.GetBoolean("_alreadyFetchedManufacturer")
			' The unit of measurement is handled exactly like the category and the manufacturer.
			Me._unitOfMeasurement = DirectCast(info.GetValue("_unitOfMeasurement", GetType(UnitOfMeasurementEntity)), UnitOfMeasurementEntity)
			If Not Me._unitOfMeasurement Is Nothing Then
				AddHandler Me._unitOfMeasurement.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._unitOfMeasurementReturnsNewIfNotFound = info.GetBoolean("_unitOfMeasurementReturnsNewIfNotFound")
			Me._alwaysFetchUnitOfMeasurement = info.GetBoolean("_alwaysFetchUnitOfMeasurement")
			Me._alreadyFetchedUnitOfMeasurement = info.GetBoolean("_alreadyFetchedUnitOfMeasurement")

			' This call comes last, after every field of this class has been assigned. The shared
			' provider instances are passed so the base can complete the restored entity against
			' the project's field and persistence metadata.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub
#End Region

		''' <summary> Performs the desync setup when an FK field has been changed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' The integer index is cast to the InventoryItemFieldIndex enumeration so that each
			' foreign-key field can be matched by name. Any index without its own case is passed
			' to the base implementation.
			Select Case CType(fieldIndex, InventoryItemFieldIndex)
				Case InventoryItemFieldIndex.StrManufacturerId
					' A change to StrManufacturerId undoes the sync with the current manufacturer
					' through DesetupSyncManufacturer. The fetched flag is then cleared so the
					' manufacturer held before the change is no longer treated as loaded.
					DesetupSyncManufacturer(True, False)
					_alreadyFetchedManufacturer = False
				' Same reset as for the manufacturer. Without it, the old category would keep
				' being returned after StrProductCategory changed.
				Case InventoryItemFieldIndex.StrProductCategory
					' The category sync is undone in the same way, with the same True, False
					' arguments as the manufacturer case.
					DesetupSyncCategory(True, False)
					_alreadyFetchedCategory = False
				' Same reset for the unit of measurement, tied to StrUnitOfMeasurement.
				Case InventoryItemFieldIndex.StrUnitOfMeasurement
					' Same two steps again, so that all three foreign-key fields in this Select
					' are treated identically.
					DesetupSyncUnitOfMeasurement(True, False)
					_alreadyFetchedUnitOfMeasurement = False
				' Fields that are not one of these three foreign keys keep the base class's
				' behaviour unchanged.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' Returns the shared singleton instance on every call, so all entities of the project
			' use one inheritance info provider.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''' <summary>
		''' Runs after the entity has been read from XML and rebuilds every alreadyFetched flag from
		''' the data actually present. A collection counts as fetched only when it holds at least
		''' one element. For example, a _posdetail with 3 rows gives True, while an empty one gives
		''' False, so an empty collection looks the same as one never loaded. Each collection field
		''' must be non-Nothing here, because calling .Count on Nothing throws a
		''' NullReferenceException.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' The detail collections come first, in the same order as in the deserialization
			' constructor. Each flag depends only on its own collection.
			_alreadyFetchedCustomerDeliveryNoteDetail = (_customerDeliveryNoteDetail.Count > 0)
			_alreadyFetchedCustomerQuotationDetail = (_customerQuotationDetail.Count > 0)
			_alreadyFetchedCustomerReturnDetail = (_customerReturnDetail.Count > 0)
			_alreadyFetchedCustomerSaleDetail = (_customerSaleDetail.Count > 0)
			_alreadyFetchedInventoryStock = (_inventoryStock.Count > 0)
			_alreadyFetchedPosdetail = (_posdetail.Count > 0)
			_alreadyFetchedPurchaseDetail = (_purchaseDetail.Count > 0)
			_alreadyFetchedPurchaseOrderDetail = (_purchaseOrderDetail.Count > 0)
			_alreadyFetchedPurchaseReturnDetail = (_purchaseReturnDetail.Count > 0)
			_alreadyFetchedRequestForProposalDetail = (_requestForProposalDetail.Count > 0)
			_alreadyFetchedStockAdjustmentDetail = (_stockAdjustmentDetail.Count > 0)
			_alreadyFetchedStockTransferDetail = (_stockTransferDetail.Count > 0)
			_alreadyFetchedStockWasteDetail = (_stockWasteDetail.Count > 0)
			' The Via… collections are marked fetched by the same rule: True exactly when Count is
			' greater than 0.
			_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = (_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.Count > 0)
			_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = (_customerQuotationCollectionViaCustomerQuotationDetail.Count > 0)
			_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = (_customerReturnCollectionViaCustomerReturnDetail.Count > 0)
			_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = (_customerSaleCollectionViaCustomerSaleDetail.Count > 0)
			_alreadyFetchedPosCollectionViaPosdetail = (_posCollectionViaPosdetail.Count > 0)
			_alreadyFetchedPurchaseCollectionViaPurchaseDetail = (_purchaseCollectionViaPurchaseDetail.Count > 0)
			_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = (_purchaseOrderCollectionViaPurchaseOrderDetail.Count > 0)
			_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = (_purchaseReturnCollectionViaPurchaseReturnDetail.Count > 0)
			_alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = (_requestForProposalCollectionViaRequestForProposalDetail.Count > 0)
			_alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = (_stockAdjustmentCollectionViaStockAdjustmentDetail.Count > 0)
			_alreadyFetchedStockTransferCollectionViaStockTransferDetail = (_stockTransferCollectionViaStockTransferDetail.Count > 0)
			_alreadyFetchedStockWasteCollectionViaStockWasteDetail = (_stockWasteCollectionViaStockWasteDetail.Count > 0)
			' Last collection flag. After this line, every collection flag reflects only whether
			' that collection is currently non-empty.
			_alreadyFetchedWarehouseCollectionViaInventoryStock = (_warehouseCollectionViaInventoryStock.Count > 0)
			' Single references use a presence test instead of a count. A restored category marks
			' the category as fetched, and Nothing leaves it unfetched.
			_alreadyFetchedCategory = (Not _category Is Nothing)
			' Same presence rule for the manufacturer.
			_alreadyFetchedManufacturer = (Not _manufacturer Is Nothing)
			' Same presence rule for the unit of measurement. This completes the flags for all
			' three single references that the constructor also restores.
			_alreadyFetchedUnitOfMeasurement = (Not _unitOfMeasurement Is Nothing)
		End Sub
		''' <summary>
		''' Passes the field name unchanged to GetRelationsForField and returns that method's result
		''' as is, so any name it does not recognise gets whatever that method produces for it.
		''' </summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return Me.GetRelationsForField(fieldName)
		End Function
	End Class
End Namespace
