Option Explicit On
Option Strict On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: Warehouse. </summary>
	Public Class WarehouseRelations

		''' <summary>CTor</summary>
		Public Sub New()
			
		End Sub
		''' <summary>Creates a list with all relations for this entity to other entities. Is used for deletion logic</summary>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)

			' A new list is built on each call, so a caller may add or remove entries without
			' affecting later calls. The 16 one-to-many relations come first, then the 4
			' many-to-one Account relations, 20 in all. A relation property that is not added here
			' is not seen by the deletion logic.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetPurchaseEntityUsingStrWarehouseId)
			toReturn.Add(Me.AssetWasteEntityUsingStrWarehouseFromId)
			toReturn.Add(Me.CustomerAssetSaleEntityUsingStrWarehouseId)
			toReturn.Add(Me.CustomerDeliveryNoteEntityUsingStrWarehouseId)
			toReturn.Add(Me.CustomerQuotationEntityUsingStrWarehouseId)
			toReturn.Add(Me.CustomerReturnEntityUsingStrWarehouseId)
			toReturn.Add(Me.CustomerSaleEntityUsingStrWarehouseId)
			toReturn.Add(Me.InventoryStockEntityUsingStrWarehouseId)
			toReturn.Add(Me.PosEntityUsingStrWarehouseId)
			toReturn.Add(Me.PurchaseEntityUsingStrWarehouseId)
			toReturn.Add(Me.PurchaseOrderEntityUsingStrWarehouseId)
			toReturn.Add(Me.PurchaseReturnEntityUsingStrWarehouseId)
			toReturn.Add(Me.StockAdjustmentEntityUsingStrWarehouseId)
			' Both transfer directions are listed, so a warehouse used only as a transfer target,
			' or only as a source, is still found.
			toReturn.Add(Me.StockTransferEntityUsingStrWarehouseToId)
			toReturn.Add(Me.StockTransferEntityUsingStrWarehouseFromId)
			toReturn.Add(Me.StockWasteEntityUsingStrWarehouseFromId)
			' From here on the entries point from Warehouse to Account, with Warehouse holding the
			' foreign key. Above this point every entry has Warehouse holding the key that other
			' entities refer to.
			toReturn.Add(Me.AccountEntityUsingStrSalesIncomeAccountId)
			toReturn.Add(Me.AccountEntityUsingStrSalesReturnAccountId)
			toReturn.Add(Me.AccountEntityUsingStrCostOfSalesAccountId)
			toReturn.Add(Me.AccountEntityUsingStrInventoryAssetsAccountId)
			return toReturn
		End Function

#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AssetPurchaseEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - AssetPurchase.StrWarehouseId</summary>
		Public Overridable ReadOnly Property AssetPurchaseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' A new relation object is built on every read of this property, so a caller may
				' set an alias or other state on it without affecting other callers. Reading the
				' property twice gives two separate objects. The True matches Warehouse being the
				' PK side of the pair below.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetPurchase", True)
				' The Warehouse key is the PK side and comes first; the child's StrWarehouseId is
				' the FK side and comes second.
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, AssetPurchaseFields.StrWarehouseId)
				' The inheritance info is fetched from the shared provider on each read. Warehouse
				' gets True and the related entity gets False, as in every relation of this class.
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AssetWasteEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - AssetWaste.StrWarehouseFromId</summary>
		Public Overridable ReadOnly Property AssetWasteEntityUsingStrWarehouseFromId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' AssetWaste is joined through StrWarehouseFromId, not StrWarehouseId. This class
				' defines no relation on any other warehouse column of AssetWaste.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetWaste", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, AssetWasteFields.StrWarehouseFromId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetWasteEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and CustomerAssetSaleEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerAssetSale.StrWarehouseId</summary>
		Public Overridable ReadOnly Property CustomerAssetSaleEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerAssetSale", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerAssetSaleFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and CustomerDeliveryNoteEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerDeliveryNote.StrWarehouseId</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDeliveryNote", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerDeliveryNoteFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and CustomerQuotationEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerQuotation.StrWarehouseId</summary>
		Public Overridable ReadOnly Property CustomerQuotationEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerQuotation", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerQuotationFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and CustomerReturnEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerReturn.StrWarehouseId</summary>
		Public Overridable ReadOnly Property CustomerReturnEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReturn", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerReturnFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and CustomerSaleEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerSale.StrWarehouseId</summary>
		Public Overridable ReadOnly Property CustomerSaleEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerSale", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerSaleFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and InventoryStockEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - InventoryStock.StrWarehouseId</summary>
		Public Overridable ReadOnly Property InventoryStockEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "InventoryStock", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, InventoryStockFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryStockEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and PosEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - Pos.StrWarehouseId</summary>
		Public Overridable ReadOnly Property PosEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Pos", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, PosFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and PurchaseEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - Purchase.StrWarehouseId</summary>
		Public Overridable ReadOnly Property PurchaseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Purchase", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, PurchaseFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and PurchaseOrderEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - PurchaseOrder.StrWarehouseId</summary>
		Public Overridable ReadOnly Property PurchaseOrderEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseOrder", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, PurchaseOrderFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseOrderEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and PurchaseReturnEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - PurchaseReturn.StrWarehouseId</summary>
		Public Overridable ReadOnly Property PurchaseReturnEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseReturn", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, PurchaseReturnFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseReturnEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and StockAdjustmentEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - StockAdjustment.StrWarehouseId</summary>
		Public Overridable ReadOnly Property StockAdjustmentEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "StockAdjustment", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, StockAdjustmentFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and StockTransferEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - StockTransfer.StrWarehouseToId</summary>
		Public Overridable ReadOnly Property StockTransferEntityUsingStrWarehouseToId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' StockTransfer is reached twice from WarehouseEntity, so each relation carries
				' its own mapped name. "StockTransferWarehouseTo" and "StockTransferWarehouseFrom"
				' must stay distinct because both hang off the same entity.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "StockTransferWarehouseTo", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, StockTransferFields.StrWarehouseToId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and StockTransferEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - StockTransfer.StrWarehouseFromId</summary>
		Public Overridable ReadOnly Property StockTransferEntityUsingStrWarehouseFromId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This pairs with the StrWarehouseToId relation above. A transfer refers to two
				' warehouses, so a join or delete on a warehouse has to consider both columns.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "StockTransferWarehouseFrom", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, StockTransferFields.StrWarehouseFromId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and StockWasteEntity over the 1:n relation they have, using the relation between the fields: Warehouse.StrWarehouseId - StockWaste.StrWarehouseFromId</summary>
		Public Overridable ReadOnly Property StockWasteEntityUsingStrWarehouseFromId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' StockWaste is likewise joined only through StrWarehouseFromId.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "StockWaste", True)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, StockWasteFields.StrWarehouseFromId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: Warehouse.StrSalesIncomeAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrSalesIncomeAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The False here, against True in every 1:n relation, matches Warehouse being the
				' FK side of this pair. The flag, the RelationType and the field order only agree
				' as a set, so change them together.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AccountSalesIncome", False)
				' In the m:1 relations the Account key comes first and the Warehouse column
				' second, the reverse of the 1:n relations. Throughout this class the first
				' argument is always the PK-side field, so the order flips with the direction.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrSalesIncomeAccountId)
				' The second argument of GetInheritanceInfo is True for WarehouseEntity and False
				' for AccountEntity even though Warehouse is the FK side here. In every relation
				' of this class the flag follows which entity is Warehouse, not which side holds
				' the key, so keep that pattern when adding a relation.
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: Warehouse.StrSalesReturnAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrSalesReturnAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The four Account relations share one target entity and differ only in the
				' Warehouse column and the mapped name. Each mapped name appears once among them,
				' so a fifth account column needs a name not used here.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrSalesReturnAccountId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: Warehouse.StrCostOfSalesAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrCostOfSalesAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The mapped name is "AccountCostOfSales", which separates this navigator from the
				' other three Account relations on the same entity.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AccountCostOfSales", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrCostOfSalesAccountId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between WarehouseEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: Warehouse.StrInventoryAssetsAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrInventoryAssetsAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The mapped name is "AccountInventoryAssets", which keeps it apart from the other
				' three Account relations.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AccountInventoryAssets", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrInventoryAssetsAccountId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", True)
				Return relation
			End Get
		End Property

#End Region

		''' <summary>Gets the InheritanceRelation object between this entity and its subtypes.</summary>
		''' <returns>IEntityRelation object or Nothing if not applicable.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation

			' The argument is never read, so any subtype name, including Nothing, gives Nothing.
			' Callers have to handle a Nothing result rather than expect a relation.
			Return Nothing ' None available
		End Function

		''' <summary>Gets the super type relation of this entity.</summary>
		''' <returns>IEntityRelation instance or Nothing if not available.</returns>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation

			' Nothing is returned unconditionally, so WarehouseEntity is handled as an entity with
			' no supertype relation to add to a join.
			Return Nothing ' None available
		End Function

	End Class
End Namespace
