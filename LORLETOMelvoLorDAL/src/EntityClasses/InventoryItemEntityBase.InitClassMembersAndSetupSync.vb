' Prepares and manages the related-entity state of an inventory item entity, and gives static
' access to its relations, custom properties and prefetch path elements. InitClassMembers builds
' one collection per one-to-many and many-to-many relation, clears the three many-to-one
' references (category, manufacturer, unit of measurement) and resets their fetch flags. It then
' runs the dependency-injection and completion hooks, in that order. Each many-to-one reference
' has a SetupSync/DesetupSync pair that swaps the referenced entity through the LLBLGen base
' methods, which also attach or detach a property-changed handler. Fetch loads the entity by
' product id through the DAO from CreateDAOInstance.
Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	Partial Public MustInherit Class InventoryItemEntityBase
		Inherits CommonEntityBase
		
		''' <summary>
		''' Initializes the class members
		''' </summary>
		Private Sub InitClassMembers()
			' Every one-to-many collection gets the same four steps: it is built with the factory
			' for its element type, it is told by SetContainingEntityInfo that this entity
			' contains it under the name "InventoryItem", and both its always-fetch and
			' already-fetched flags start False for a newly built entity.
			_customerDeliveryNoteDetail = New CustomerDeliveryNoteDetailCollection(DirectCast(New CustomerDeliveryNoteDetailEntityFactory(), IEntityFactory))
			_customerDeliveryNoteDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchCustomerDeliveryNoteDetail = False
			_alreadyFetchedCustomerDeliveryNoteDetail = False
			_customerQuotationDetail = New CustomerQuotationDetailCollection(DirectCast(New CustomerQuotationDetailEntityFactory(), IEntityFactory))
			_customerQuotationDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchCustomerQuotationDetail = False
			_alreadyFetchedCustomerQuotationDetail = False
			' The same four-step pattern repeats for each remaining one-to-many collection, down
			' to the stock waste details; only the collection and factory types change.
			_customerReturnDetail = New CustomerReturnDetailCollection(DirectCast(New CustomerReturnDetailEntityFactory(), IEntityFactory))
			_customerReturnDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchCustomerReturnDetail = False
			_alreadyFetchedCustomerReturnDetail = False
			_customerSaleDetail = New CustomerSaleDetailCollection(DirectCast(New CustomerSaleDetailEntityFactory(), IEntityFactory))
			_customerSaleDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchCustomerSaleDetail = False
			_alreadyFetchedCustomerSaleDetail = False
			_inventoryStock = New InventoryStockCollection(DirectCast(New InventoryStockEntityFactory(), IEntityFactory))
			_inventoryStock.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchInventoryStock = False
			_alreadyFetchedInventoryStock = False
			_posdetail = New PosdetailCollection(DirectCast(New PosdetailEntityFactory(), IEntityFactory))
			_posdetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchPosdetail = False
			_alreadyFetchedPosdetail = False
			_purchaseDetail = New PurchaseDetailCollection(DirectCast(New PurchaseDetailEntityFactory(), IEntityFactory))
			_purchaseDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchPurchaseDetail = False
			_alreadyFetchedPurchaseDetail = False
			_purchaseOrderDetail = New PurchaseOrderDetailCollection(DirectCast(New PurchaseOrderDetailEntityFactory(), IEntityFactory))
			_purchaseOrderDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchPurchaseOrderDetail = False
			_alreadyFetchedPurchaseOrderDetail = False
			_purchaseReturnDetail = New PurchaseReturnDetailCollection(DirectCast(New PurchaseReturnDetailEntityFactory(), IEntityFactory))
			_purchaseReturnDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchPurchaseReturnDetail = False
			_alreadyFetchedPurchaseReturnDetail = False
			_requestForProposalDetail = New RequestForProposalDetailCollection(DirectCast(New RequestForProposalDetailEntityFactory(), IEntityFactory))
			_requestForProposalDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchRequestForProposalDetail = False
			_alreadyFetchedRequestForProposalDetail = False
			_stockAdjustmentDetail = New StockAdjustmentDetailCollection(DirectCast(New StockAdjustmentDetailEntityFactory(), IEntityFactory))
			_stockAdjustmentDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchStockAdjustmentDetail = False
			_alreadyFetchedStockAdjustmentDetail = False
			_stockTransferDetail = New StockTransferDetailCollection(DirectCast(New StockTransferDetailEntityFactory(), IEntityFactory))
			_stockTransferDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchStockTransferDetail = False
			_alreadyFetchedStockTransferDetail = False
			_stockWasteDetail = New StockWasteDetailCollection(DirectCast(New StockWasteDetailEntityFactory(), IEntityFactory))
			_stockWasteDetail.SetContainingEntityInfo(Me, "InventoryItem")
			_alwaysFetchStockWasteDetail = False
			_alreadyFetchedStockWasteDetail = False
			' The many-to-many "via" collections get only a factory and the two flags; unlike the
			' one-to-many collections above, none of them is passed to SetContainingEntityInfo, so
			' none is registered as contained by this entity.
			_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = New CustomerDeliveryNoteCollection(DirectCast(New CustomerDeliveryNoteEntityFactory(), IEntityFactory))
			_alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = False
			_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = False
			_customerQuotationCollectionViaCustomerQuotationDetail = New CustomerQuotationCollection(DirectCast(New CustomerQuotationEntityFactory(), IEntityFactory))
			_alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail = False
			_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = False
			_customerReturnCollectionViaCustomerReturnDetail = New CustomerReturnCollection(DirectCast(New CustomerReturnEntityFactory(), IEntityFactory))
			_alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail = False
			_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = False
			_customerSaleCollectionViaCustomerSaleDetail = New CustomerSaleCollection(DirectCast(New CustomerSaleEntityFactory(), IEntityFactory))
			_alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail = False
			_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = False
			_posCollectionViaPosdetail = New PosCollection(DirectCast(New PosEntityFactory(), IEntityFactory))
			_alwaysFetchPosCollectionViaPosdetail = False
			_alreadyFetchedPosCollectionViaPosdetail = False
			_purchaseCollectionViaPurchaseDetail = New PurchaseCollection(DirectCast(New PurchaseEntityFactory(), IEntityFactory))
			_alwaysFetchPurchaseCollectionViaPurchaseDetail = False
			_alreadyFetchedPurchaseCollectionViaPurchaseDetail = False
			_purchaseOrderCollectionViaPurchaseOrderDetail = New PurchaseOrderCollection(DirectCast(New PurchaseOrderEntityFactory(), IEntityFactory))
			_alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail = False
			_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = False
			_purchaseReturnCollectionViaPurchaseReturnDetail = New PurchaseReturnCollection(DirectCast(New PurchaseReturnEntityFactory(), IEntityFactory))
			_alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail = False
			_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = False
			_requestForProposalCollectionViaRequestForProposalDetail = New RequestForProposalCollection(DirectCast(New RequestForProposalEntityFactory(), IEntityFactory))
			_alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail = False
			_alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = False
			_stockAdjustmentCollectionViaStockAdjustmentDetail = New StockAdjustmentCollection(DirectCast(New StockAdjustmentEntityFactory(), IEntityFactory))
			_alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail = False
			_alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = False
			_stockTransferCollectionViaStockTransferDetail = New StockTransferCollection(DirectCast(New StockTransferEntityFactory(), IEntityFactory))
			_alwaysFetchStockTransferCollectionViaStockTransferDetail = False
			_alreadyFetchedStockTransferCollectionViaStockTransferDetail = False
			_stockWasteCollectionViaStockWasteDetail = New StockWasteCollection(DirectCast(New StockWasteEntityFactory(), IEntityFactory))
			_alwaysFetchStockWasteCollectionViaStockWasteDetail = False
			_alreadyFetchedStockWasteCollectionViaStockWasteDetail = False
			_warehouseCollectionViaInventoryStock = New WarehouseCollection(DirectCast(New WarehouseEntityFactory(), IEntityFactory))
			_alwaysFetchWarehouseCollectionViaInventoryStock = False
			_alreadyFetchedWarehouseCollectionViaInventoryStock = False
			' Each of the three many-to-one references starts as Nothing with ReturnsNewIfNotFound
			' set True and both fetch flags False; these are the same fields that the SetupSync
			' and DesetupSync methods below read and replace.
			_category = Nothing
			_categoryReturnsNewIfNotFound = True
			_alwaysFetchCategory = False
			_alreadyFetchedCategory = False
			_manufacturer = Nothing
			_manufacturerReturnsNewIfNotFound = True
			_alwaysFetchManufacturer = False
			_alreadyFetchedManufacturer = False
			_unitOfMeasurement = Nothing
			_unitOfMeasurementReturnsNewIfNotFound = True
			_alwaysFetchUnitOfMeasurement = False
			_alreadyFetchedUnitOfMeasurement = False

			' Both hooks run only after every collection and reference field above has been
			' assigned, so code in either can use the collections without meeting Nothing;
			' OnInitClassMembersComplete runs after dependency injection.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		
		
		''' <summary>
		''' Setups the custom property hashtable.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Shared setup: each call replaces both dictionaries, so any custom property added
			' earlier is lost, and it adds one entry per field name, 25 in all, each starting
			' empty.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' A new dictionary is made before every Add so that no two fields share an instance;
			' without the New, a value added under one field would appear under all of them.
			' Dictionary.Add throws ArgumentException if a field name is listed twice.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrShortCode", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrManufacturerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductCategory", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitOfMeasurement", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecLastCostPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAverageCostPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecPriceLevel1", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecPriceLevel2", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecMaximumDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQuantityOnHand", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecReorderQuantity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQuantityOnOrder", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnActive", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnNonStockItem", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnTrackSerials", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnTrackLot", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		
		''' <summary>
		''' Passes the relation, the handler and the index of the StrProductCategory foreign-key
		''' field to the base method, so that field can be reset when resetFKFields is True.
		''' _category is then set to Nothing whether or not the base method had anything to detach.
		''' </summary>
		Private Sub DesetupSyncCategory(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_category, New PropertyChangedEventHandler(AddressOf OnCategoryPropertyChanged), "Category", Relations.CategoryEntityUsingStrProductCategory, True, signalRelatedEntity, "InventoryItem", resetFKFields, New Integer() {InventoryItemFields.StrProductCategory.FieldIndex})
			_category = Nothing
		End Sub

		''' <summary>
		''' setups the sync logic for member _category
		''' </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCategory(relatedEntity As IEntity)
			' Compares references, not values, so passing the instance already held does nothing:
			' the handler stays attached and the foreign key is not reset. For example, setting
			' category A twice runs the body once; setting A and then B detaches A and attaches B.
			If _category IsNot relatedEntity Then

				' The old category is detached first, with both signalling and foreign-key reset
				' on, before the field is overwritten; if the order were reversed, the old entity
				' could no longer be reached to unhook its handler.
				DesetupSyncCategory(True, True)
				' DirectCast throws InvalidCastException if relatedEntity is not a CategoryEntity;
				' a Nothing argument casts to Nothing, which leaves the reference cleared after
				' the detach above.
				_category = DirectCast(relatedEntity, CategoryEntity)
				' _alreadyFetchedCategory is passed as it stands, so the base method sees whether
				' the reference counts as already fetched.
				Me.PerformSetupSyncRelatedEntity(_category, New PropertyChangedEventHandler(AddressOf OnCategoryPropertyChanged), "Category", Relations.CategoryEntityUsingStrProductCategory, True, _alreadyFetchedCategory, New String() {})
			End If
		End Sub

		''' <summary>
		''' Handles property change notifications which are forwarded to code in the SetupSync methods which sync the FK field values with the related entities.
		''' </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnCategoryPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' The only branch is Case Else, so no property change on the related category triggers
			' any action here. The handler still gives setup and desetup a delegate to add and
			' remove, and the delegates made in the two methods compare equal because they have
			' the same target and method.
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		
		''' <summary>
		''' Same detach pattern as for the category, keyed on the StrManufacturerId foreign-key
		''' field; the reference is cleared afterwards in every case.
		''' </summary>
		Private Sub DesetupSyncManufacturer(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_manufacturer, New PropertyChangedEventHandler(AddressOf OnManufacturerPropertyChanged), "Manufacturer", Relations.ManufacturerEntityUsingStrManufacturerId, True, signalRelatedEntity, "InventoryItem", resetFKFields, New Integer() {InventoryItemFields.StrManufacturerId.FieldIndex})
			_manufacturer = Nothing
		End Sub

		''' <summary>
		''' setups the sync logic for member _manufacturer
		''' </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncManufacturer(relatedEntity As IEntity)
			' Same instance check as for the category: passing the held manufacturer again is a
			' no-op, and a different one causes a detach, a cast and then an attach.
			If _manufacturer IsNot relatedEntity Then

				DesetupSyncManufacturer(True, True)
				_manufacturer = DirectCast(relatedEntity, ManufacturerEntity)
				' The empty string array and _alreadyFetchedManufacturer are passed exactly as in
				' the category setup, so the three references all behave alike.
				Me.PerformSetupSyncRelatedEntity(_manufacturer, New PropertyChangedEventHandler(AddressOf OnManufacturerPropertyChanged), "Manufacturer", Relations.ManufacturerEntityUsingStrManufacturerId, True, _alreadyFetchedManufacturer, New String() {})
			End If
		End Sub

		''' <summary>
		''' Handles property change notifications which are forwarded to code in the SetupSync methods which sync the FK field values with the related entities.
		''' </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnManufacturerPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' No manufacturer property change triggers any action, because Case Else is the only
			' branch.
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		
		''' <summary>
		''' Same detach pattern again, keyed on the StrUnitOfMeasurement foreign-key field.
		''' </summary>
		Private Sub DesetupSyncUnitOfMeasurement(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_unitOfMeasurement, New PropertyChangedEventHandler(AddressOf OnUnitOfMeasurementPropertyChanged), "UnitOfMeasurement", Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, True, signalRelatedEntity, "InventoryItem", resetFKFields, New Integer() {InventoryItemFields.StrUnitOfMeasurement.FieldIndex})
			_unitOfMeasurement = Nothing
		End Sub

		''' <summary>
		''' setups the sync logic for member _unitOfMeasurement
		''' </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncUnitOfMeasurement(relatedEntity As IEntity)
			' Same instance check as for the other two references; a relatedEntity that is not a
			' UnitOfMeasurementEntity makes the cast below throw once the old reference has
			' already been detached.
			If _unitOfMeasurement IsNot relatedEntity Then

				DesetupSyncUnitOfMeasurement(True, True)
				_unitOfMeasurement = DirectCast(relatedEntity, UnitOfMeasurementEntity)
				Me.PerformSetupSyncRelatedEntity(_unitOfMeasurement, New PropertyChangedEventHandler(AddressOf OnUnitOfMeasurementPropertyChanged), "UnitOfMeasurement", Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, True, _alreadyFetchedUnitOfMeasurement, New String() {})
			End If
		End Sub

		''' <summary>
		''' Handles property change notifications which are forwarded to code in the SetupSync methods which sync the FK field values with the related entities.
		''' </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnUnitOfMeasurementPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' As with the other handlers, nothing is done for any property name.
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		

		''' <summary>
		''' Private Fetch method which is called by the deserialization constructor, to fetch itself using a DAO instance
		''' </summary>
		''' <param name="strProductId"></param>
		''' <param name="prefetchPathToUse"></param>
		''' <param name="contextToUse"></param>
		''' <param name="excludedIncludedFields"></param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(strProductId As [String], prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' OnFetch runs before the DAO is created, and the Finally block makes sure
			' OnFetchComplete runs even when the DAO throws; the exception still reaches the
			' caller.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The product id is forced into the current value of field 1 before FetchExisting,
				' so the DAO fetches using that value rather than one set through the normal
				' property path.
				DirectCast(Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strProductId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' The result comes only from the entity state after the fetch: True when it ends
				' as Fetched, False otherwise, for example when no row matched the id.
				' FetchExisting's own return value is not used.
				Return (Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>
		''' Creates the DAO instance.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Fetch calls this once per fetch to get the DAO it passes this entity to.
			Return DAOFactory.CreateInventoryItemDAO()
		End Function
		''' <summary>
		''' Creates a new instance of the factory related to this entity
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' Supplies the factory for this entity type to the base class.
			Return New InventoryItemEntityFactory()
		End Function

		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Shared ReadOnly Property Relations() As InventoryItemRelations
			Get
				 ' Each read builds a new InventoryItemRelations, so every SetupSync and
				 ' DesetupSync call above makes a new object when it reads a relation from this
				 ' property.
				 Return New InventoryItemRelations()
			End Get
		End Property

		

		''' <summary> 
		''' Gets the custom properties for this entity type.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get 
				' Returns the shared dictionary set by SetupCustomPropertyHashtables, which stays
				' Nothing until that method has run; every caller gets the same instance, so a
				' change made through it is seen by all.
				Return _customProperties
			End Get 
		End Property


		

		''' <summary>Gets the prefetch path element for the Collection&lt;CustomerDeliveryNoteDetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerDeliveryNoteDetail() As IPrefetchPathElement 
			Get
				' Each read builds a new element with a new empty target collection, so callers
				' can change one element without affecting others. It uses the first relation that
				' GetRelationsForField returns for "CustomerDeliveryNoteDetail", marked as
				' one-to-many from InventoryItemEntity, and the (0) index throws if that list is
				' empty.
				Return New PrefetchPathElement(New CustomerDeliveryNoteDetailCollection(), CType(GetRelationsForField("CustomerDeliveryNoteDetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.CustomerDeliveryNoteDetailEntity, 0, Nothing, Nothing, Nothing, "CustomerDeliveryNoteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;CustomerQuotationDetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerQuotationDetail() As IPrefetchPathElement 
			Get
				' Same shape as the element above, for the customer quotation details; the name
				' string must match the field name passed to GetRelationsForField.
				Return New PrefetchPathElement(New CustomerQuotationDetailCollection(), CType(GetRelationsForField("CustomerQuotationDetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.CustomerQuotationDetailEntity, 0, Nothing, Nothing, Nothing, "CustomerQuotationDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;CustomerReturnDetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReturnDetail() As IPrefetchPathElement 
			Get
				' Same shape again, for the customer return details, with the relation taken from
				' the first entry for "CustomerReturnDetail".
				Return New PrefetchPathElement(New CustomerReturnDetailCollection(), CType(GetRelationsForField("CustomerReturnDetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.CustomerReturnDetailEntity, 0, Nothing, Nothing, Nothing, "CustomerReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;CustomerSaleDetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSaleDetail() As IPrefetchPathElement 
			Get
				' Same shape, for the customer sale details.
				Return New PrefetchPathElement(New CustomerSaleDetailCollection(), CType(GetRelationsForField("CustomerSaleDetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.CustomerSaleDetailEntity, 0, Nothing, Nothing, Nothing, "CustomerSaleDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;InventoryStockEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryStock() As IPrefetchPathElement 
			Get
				' Same shape, for the inventory stock rows; this is the one-to-many side that
				' InitClassMembers also links to the warehouse "via" collection.
				Return New PrefetchPathElement(New InventoryStockCollection(), CType(GetRelationsForField("InventoryStock")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.InventoryStockEntity, 0, Nothing, Nothing, Nothing, "InventoryStock", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;PosdetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathPosdetail() As IPrefetchPathElement 
			Get
				' Same shape, for the Posdetail collection, with the name used exactly as it
				' appears in the field.
				Return New PrefetchPathElement(New PosdetailCollection(), CType(GetRelationsForField("Posdetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.PosdetailEntity, 0, Nothing, Nothing, Nothing, "Posdetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

		''' <summary>Gets the prefetch path element for the Collection&lt;PurchaseDetailEntity&gt; collection</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseDetail() As IPrefetchPathElement 
			Get
				' Same shape, for the purchase details; like every prefetch property here, it
				' returns a new element on each read.
				Return New PrefetchPathElement(New PurchaseDetailCollection(), CType(GetRelationsForField("PurchaseDetail")(0), IEntityRelation), EntityType.InventoryItemEntity, EntityType.PurchaseDetailEntity, 0, Nothing, Nothing, Nothing, "PurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property 

	End Class
End Namespace
