Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Warehouse'. </summary>
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase

#Region "Prefetch Path Methods"

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetWaste'</summary>
		Public Shared ReadOnly Property PrefetchPathAssetWaste() As IPrefetchPathElement
			Get
				' Every getter builds a new element on each read, so a caller can add a filter,
				' sorter or sub-path without touching other queries. GetRelationsForField(...)(0)
				' takes the first relation registered under the field name. That name also serves
				' as the property the rows are stored in, so both strings must match exactly.
				Return New PrefetchPathElement(New AssetWasteCollection(), CType(GetRelationsForField("AssetWaste")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AssetWasteEntity), 0, Nothing, Nothing, Nothing, "AssetWaste", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerAssetSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerAssetSale() As IPrefetchPathElement
			Get
				' The 0 item limit means no cap, and with no sorter or filter every related row is
				' loaded in no set order. A large warehouse history is fetched in full unless the
				' caller narrows the element.
				Return New PrefetchPathElement(New CustomerAssetSaleCollection(), CType(GetRelationsForField("CustomerAssetSale")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerAssetSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerDeliveryNote'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerDeliveryNote() As IPrefetchPathElement
			Get
				' This is a one-to-many path on StrWarehouseId. Delivery notes of other warehouses
				' are never included.
				Return New PrefetchPathElement(New CustomerDeliveryNoteCollection(), CType(GetRelationsForField("CustomerDeliveryNote")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerDeliveryNoteEntity), 0, Nothing, Nothing, Nothing, "CustomerDeliveryNote", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerQuotation'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerQuotation() As IPrefetchPathElement
			Get
				' This loads all quotations of this warehouse, with no limit or order.
				Return New PrefetchPathElement(New CustomerQuotationCollection(), CType(GetRelationsForField("CustomerQuotation")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerQuotationEntity), 0, Nothing, Nothing, Nothing, "CustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerReturn'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReturn() As IPrefetchPathElement
			Get
				' This loads all customer returns recorded against this warehouse.
				Return New PrefetchPathElement(New CustomerReturnCollection(), CType(GetRelationsForField("CustomerReturn")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerReturnEntity), 0, Nothing, Nothing, Nothing, "CustomerReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSale() As IPrefetchPathElement
			Get
				' This loads all customer sales of this warehouse. The same table is the
				' intermediate for the cash-account, customer and employee paths.
				Return New PrefetchPathElement(New CustomerSaleCollection(), CType(GetRelationsForField("CustomerSale")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryStock'</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryStock() As IPrefetchPathElement
			Get
				' The stock rows loaded here are the same table the InventoryItem path joins
				' through.
				Return New PrefetchPathElement(New InventoryStockCollection(), CType(GetRelationsForField("InventoryStock")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.InventoryStockEntity), 0, Nothing, Nothing, Nothing, "InventoryStock", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Pos'</summary>
		Public Shared ReadOnly Property PrefetchPathPos() As IPrefetchPathElement
			Get
				' These Pos rows also serve as the intermediate for CustomerCollectionViaPos.
				Return New PrefetchPathElement(New PosCollection(), CType(GetRelationsForField("Pos")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.PosEntity), 0, Nothing, Nothing, Nothing, "Pos", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Purchase'</summary>
		Public Shared ReadOnly Property PrefetchPathPurchase() As IPrefetchPathElement
			Get
				' This loads all purchases of this warehouse, which is also the table the Purchase
				' currency path goes through.
				Return New PrefetchPathElement(New PurchaseCollection(), CType(GetRelationsForField("Purchase")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, Nothing, "Purchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseOrder'</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseOrder() As IPrefetchPathElement
			Get
				' This loads all purchase orders of this warehouse.
				Return New PrefetchPathElement(New PurchaseOrderCollection(), CType(GetRelationsForField("PurchaseOrder")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.PurchaseOrderEntity), 0, Nothing, Nothing, Nothing, "PurchaseOrder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseReturn'</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseReturn() As IPrefetchPathElement
			Get
				' This loads all purchase returns of this warehouse.
				Return New PrefetchPathElement(New PurchaseReturnCollection(), CType(GetRelationsForField("PurchaseReturn")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.PurchaseReturnEntity), 0, Nothing, Nothing, Nothing, "PurchaseReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockAdjustment'</summary>
		Public Shared ReadOnly Property PrefetchPathStockAdjustment() As IPrefetchPathElement
			Get
				' This loads all stock adjustments of this warehouse, with no limit or order.
				Return New PrefetchPathElement(New StockAdjustmentCollection(), CType(GetRelationsForField("StockAdjustment")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.StockAdjustmentEntity), 0, Nothing, Nothing, Nothing, "StockAdjustment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockTransferCollection' involved in the relation 'StockTransfer_._StrWarehouseIdTo - Warehouse.StrWarehouseId'<br/><br/><b>Alias used:</b><br/><b>StockTransferWarehouseTo</b></summary>
		Public Shared ReadOnly Property PrefetchPathStockTransferWarehouseTo() As IPrefetchPathElement
			Get
				' Both transfer paths fill a StockTransferCollection with the same entity type,
				' and only the field name picks the join. "StockTransferWarehouseTo" uses
				' StrWarehouseIdTo against this warehouse's StrWarehouseId. Swapping the two names
				' loads the opposite direction without any error.
				Return New PrefetchPathElement(New StockTransferCollection(), CType(GetRelationsForField("StockTransferWarehouseTo")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.StockTransferEntity), 0, Nothing, Nothing, Nothing, "StockTransferWarehouseTo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockTransferCollection' involved in the relation 'StockTransfer_._StrWarehouseIdFrom - Warehouse.StrWarehouseId'<br/><br/><b>Alias used:</b><br/><b>StockTransferWarehouseFrom</b></summary>
		Public Shared ReadOnly Property PrefetchPathStockTransferWarehouseFrom() As IPrefetchPathElement
			Get
				' This path uses StrWarehouseIdFrom, the source side of a transfer. To load
				' transfers in both directions, add both paths; each fills its own property.
				Return New PrefetchPathElement(New StockTransferCollection(), CType(GetRelationsForField("StockTransferWarehouseFrom")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.StockTransferEntity), 0, Nothing, Nothing, Nothing, "StockTransferWarehouseFrom", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockWaste'</summary>
		Public Shared ReadOnly Property PrefetchPathStockWaste() As IPrefetchPathElement
			Get
				' StockWaste is a separate table from AssetWaste, and each path fills its own
				' property.
				Return New PrefetchPathElement(New StockWasteCollection(), CType(GetRelationsForField("StockWaste")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.StockWasteEntity), 0, Nothing, Nothing, Nothing, "StockWaste", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' over the m:n relation 'CustomerAssetSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' Cash accounts are reached only through this warehouse's CustomerAssetSale rows,
				' joined on StrWarehouseId. A warehouse with no asset sales therefore gets an
				' empty collection here.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrWarehouseId
				' The warehouse side stays unaliased and the intermediate table is aliased
				' "CustomerAssetSale_". The customer and employee paths through the same table use
				' the same string, so keep all three matching.
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSale_")
				' Unlike the one-to-many paths, the aliased intermediate relation takes the
				' single-relation slot, and the whole set from GetRelationsForField goes in as
				' filter relations. ManyToMany makes the fetch join through the intermediate
				' rather than match the target on the warehouse key.
				Return New PrefetchPathElement(New CashAccountCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"), "CashAccountCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' over the m:n relation 'CustomerSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' This is the same pattern as the asset-sale path but over CustomerSale. Cash
				' accounts used only on asset sales do not appear here, and the two collections
				' may overlap.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrWarehouseId
				' The "CustomerSale_" alias is shared with the customer and employee paths over
				' CustomerSale.
				intermediateRelation.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New CashAccountCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerSale"), "CashAccountCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' over the m:n relation 'Purchase'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchase() As IPrefetchPathElement
			Get
				' Currencies are reached only through Purchase rows of this warehouse. A currency
				' used by no purchase here is not loaded even if it exists.
				Dim intermediateRelation As IEntityRelation = Relations.PurchaseEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "Purchase_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchase"), "CurrencyCollectionViaPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' over the m:n relation 'AssetPurchase'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaAssetPurchase() As IPrefetchPathElement
			Get
				' This path goes over AssetPurchase, a different intermediate from Purchase. The
				' two currency collections are filled independently and may both contain the same
				' currency.
				Dim intermediateRelation As IEntityRelation = Relations.AssetPurchaseEntityUsingStrWarehouseId
				' This alias follows the same naming rule as the other intermediate relations: the
				' table name with a trailing underscore.
				intermediateRelation.SetAliases(String.Empty, "AssetPurchase_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaAssetPurchase"), "CurrencyCollectionViaAssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' over the m:n relation 'PurchaseReturn'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseReturn() As IPrefetchPathElement
			Get
				' Currencies here come only from purchase returns tied to this warehouse through
				' StrWarehouseId.
				Dim intermediateRelation As IEntityRelation = Relations.PurchaseReturnEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "PurchaseReturn_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseReturn"), "CurrencyCollectionViaPurchaseReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' over the m:n relation 'PurchaseOrder'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseOrder() As IPrefetchPathElement
			Get
				' Currencies here come only from purchase orders of this warehouse.
				Dim intermediateRelation As IEntityRelation = Relations.PurchaseOrderEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "PurchaseOrder_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseOrder"), "CurrencyCollectionViaPurchaseOrder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'CustomerSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' Customers are found through this warehouse's CustomerSale rows. A customer with
				' several sales here still belongs to the one relation set.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerSale"), "CustomerCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'CustomerAssetSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' Customers are reached through asset sales, separately from ordinary sales. Each
				' path fills its own property.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"), "CustomerCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'Pos'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaPos() As IPrefetchPathElement
			Get
				' Customers are reached through Pos rows linked to this warehouse by
				' StrWarehouseId.
				Dim intermediateRelation As IEntityRelation = Relations.PosEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "Pos_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaPos"), "CustomerCollectionViaPos", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'CustomerDeliveryNote'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerDeliveryNote() As IPrefetchPathElement
			Get
				' Customers are reached through delivery notes issued from this warehouse.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerDeliveryNote_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerDeliveryNote"), "CustomerCollectionViaCustomerDeliveryNote", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'CustomerQuotation'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerQuotation() As IPrefetchPathElement
			Get
				' Customers are reached through quotations tied to this warehouse. A customer who
				' was only quoted still appears here.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerQuotationEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerQuotation_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerQuotation"), "CustomerCollectionViaCustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' over the m:n relation 'CustomerReturn'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReturn() As IPrefetchPathElement
			Get
				' Customers are reached through returns booked against this warehouse.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerReturnEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerReturn_")
				Return New PrefetchPathElement(New CustomerCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReturn"), "CustomerCollectionViaCustomerReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' over the m:n relation 'CustomerAssetSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' Employees are reached only through CustomerAssetSale rows. The alias matches the
				' cash-account and customer paths over the same table.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New EmployeeCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"), "EmployeeCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' over the m:n relation 'CustomerSale'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' Employees are reached through CustomerSale rows of this warehouse.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New EmployeeCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerSale"), "EmployeeCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' over the m:n relation 'CustomerQuotation'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerQuotation() As IPrefetchPathElement
			Get
				' Employees are reached through quotations of this warehouse.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerQuotationEntityUsingStrWarehouseId
				intermediateRelation.SetAliases(String.Empty, "CustomerQuotation_")
				Return New PrefetchPathElement(New EmployeeCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerQuotation"), "EmployeeCollectionViaCustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' over the m:n relation 'InventoryStock'.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaInventoryStock() As IPrefetchPathElement
			Get
				' Items are found through InventoryStock rows. An item with no stock row in this
				' warehouse is not loaded, even if it exists elsewhere.
				Dim intermediateRelation As IEntityRelation = Relations.InventoryStockEntityUsingStrWarehouseId
				' The "InventoryStock_" alias is what the InventoryItem path joins through.
				intermediateRelation.SetAliases(String.Empty, "InventoryStock_")
				Return New PrefetchPathElement(New InventoryItemCollection(), intermediateRelation, CInt(EntityType.WarehouseEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaInventoryStock"), "InventoryItemCollectionViaInventoryStock", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
