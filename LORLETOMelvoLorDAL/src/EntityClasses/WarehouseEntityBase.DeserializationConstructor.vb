' Restores the Warehouse entity's related data after .NET serialization and keeps its fetch
' bookkeeping consistent as that data changes. The deserialization constructor reads back, by
' name, every related collection and each of four related AccountEntity references, together with
' their boolean flags. It then re-attaches AfterSave handlers and hands the field and persistence
' info providers to the base fixup. PerformDesyncSetupFKFieldChange detaches an account reference
' when its foreign-key field changes, and PostReadXmlFixups recomputes the already-fetched flags
' after an XML read. The remaining overrides pass requests on to project-wide singletons or to the
' base relation lookup.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses

	''' <summary>
	''' Entity base class which represents the base class for the entity Warehouse. </summary>
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase

		''' <summary>Protected constructor for deserialization support.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The base deserialization constructor restores the inherited entity state first. Only
			' after that are this class's own members read, each by a string key that must match
			' the name the value was stored under. SerializationInfo.GetValue and GetBoolean throw
			' a SerializationException when a key is absent, so renaming a field without renaming
			' its key breaks deserialization of existing data.
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			' ===================================================================================================
			' DO NOT MAKE ANY CHANGES TO THIS REGION. YOUR CHANGES WILL BE OVERWRITTEN WHEN THE CODE GENERATOR RUNS
			_assetPurchase = CType(info.GetValue("_assetPurchase", GetType(AssetPurchaseCollection)), AssetPurchaseCollection)
			_alwaysFetchAssetPurchase = info.GetBoolean("_alwaysFetchAssetPurchase")
			' The already-fetched flag is restored as stored here, not recomputed.
			' PerformDesyncSetupFKFieldChange and PostReadXmlFixups overwrite flags of this kind
			' later, each under its own conditions.
			_alreadyFetchedAssetPurchase = info.GetBoolean("_alreadyFetchedAssetPurchase")
			_assetWaste = CType(info.GetValue("_assetWaste", GetType(AssetWasteCollection)), AssetWasteCollection)
			_alwaysFetchAssetWaste = info.GetBoolean("_alwaysFetchAssetWaste")
			_alreadyFetchedAssetWaste = info.GetBoolean("_alreadyFetchedAssetWaste")
			_customerAssetSale = CType(info.GetValue("_customerAssetSale", GetType(CustomerAssetSaleCollection)), CustomerAssetSaleCollection)
			_alwaysFetchCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerAssetSale")
			_alreadyFetchedCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerAssetSale")
			_customerDeliveryNote = CType(info.GetValue("_customerDeliveryNote", GetType(CustomerDeliveryNoteCollection)), CustomerDeliveryNoteCollection)
			_alwaysFetchCustomerDeliveryNote = info.GetBoolean("_alwaysFetchCustomerDeliveryNote")
			_alreadyFetchedCustomerDeliveryNote = info.GetBoolean("_alreadyFetchedCustomerDeliveryNote")
			_customerQuotation = CType(info.GetValue("_customerQuotation", GetType(CustomerQuotationCollection)), CustomerQuotationCollection)
			_alwaysFetchCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerQuotation")
			_alreadyFetchedCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerQuotation")
			_customerReturn = CType(info.GetValue("_customerReturn", GetType(CustomerReturnCollection)), CustomerReturnCollection)
			_alwaysFetchCustomerReturn = info.GetBoolean("_alwaysFetchCustomerReturn")
			_alreadyFetchedCustomerReturn = info.GetBoolean("_alreadyFetchedCustomerReturn")
			_customerSale = CType(info.GetValue("_customerSale", GetType(CustomerSaleCollection)), CustomerSaleCollection)
			_alwaysFetchCustomerSale = info.GetBoolean("_alwaysFetchCustomerSale")
			_alreadyFetchedCustomerSale = info.GetBoolean("_alreadyFetchedCustomerSale")
			_inventoryStock = CType(info.GetValue("_inventoryStock", GetType(InventoryStockCollection)), InventoryStockCollection)
			_alwaysFetchInventoryStock = info.GetBoolean("_alwaysFetchInventoryStock")
			_alreadyFetchedInventoryStock = info.GetBoolean("_alreadyFetchedInventoryStock")
			_pos = CType(info.GetValue("_pos", GetType(PosCollection)), PosCollection)
			_alwaysFetchPos = info.GetBoolean("_alwaysFetchPos")
			_alreadyFetchedPos = info.GetBoolean("_alreadyFetchedPos")
			_purchase = CType(info.GetValue("_purchase", GetType(PurchaseCollection)), PurchaseCollection)
			_alwaysFetchPurchase = info.GetBoolean("_alwaysFetchPurchase")
			_alreadyFetchedPurchase = info.GetBoolean("_alreadyFetchedPurchase")
			_purchaseOrder = CType(info.GetValue("_purchaseOrder", GetType(PurchaseOrderCollection)), PurchaseOrderCollection)
			_alwaysFetchPurchaseOrder = info.GetBoolean("_alwaysFetchPurchaseOrder")
			_alreadyFetchedPurchaseOrder = info.GetBoolean("_alreadyFetchedPurchaseOrder")
			_purchaseReturn = CType(info.GetValue("_purchaseReturn", GetType(PurchaseReturnCollection)), PurchaseReturnCollection)
			_alwaysFetchPurchaseReturn = info.GetBoolean("_alwaysFetchPurchaseReturn")
			_alreadyFetchedPurchaseReturn = info.GetBoolean("_alreadyFetchedPurchaseReturn")
			_stockAdjustment = CType(info.GetValue("_stockAdjustment", GetType(StockAdjustmentCollection)), StockAdjustmentCollection)
			_alwaysFetchStockAdjustment = info.GetBoolean("_alwaysFetchStockAdjustment")
			_alreadyFetchedStockAdjustment = info.GetBoolean("_alreadyFetchedStockAdjustment")
			' Two fields share the StockTransferCollection type, one for each direction of a
			' transfer. Only their keys, "_stockTransferWarehouseTo" and
			' "_stockTransferWarehouseFrom", tell them apart, so swapping the keys would silently
			' swap the two lists.
			_stockTransferWarehouseTo = CType(info.GetValue("_stockTransferWarehouseTo", GetType(StockTransferCollection)), StockTransferCollection)
			_alwaysFetchStockTransferWarehouseTo = info.GetBoolean("_alwaysFetchStockTransferWarehouseTo")
			_alreadyFetchedStockTransferWarehouseTo = info.GetBoolean("_alreadyFetchedStockTransferWarehouseTo")
			_stockTransferWarehouseFrom = CType(info.GetValue("_stockTransferWarehouseFrom", GetType(StockTransferCollection)), StockTransferCollection)
			_alwaysFetchStockTransferWarehouseFrom = info.GetBoolean("_alwaysFetchStockTransferWarehouseFrom")
			_alreadyFetchedStockTransferWarehouseFrom = info.GetBoolean("_alreadyFetchedStockTransferWarehouseFrom")
			_stockWaste = CType(info.GetValue("_stockWaste", GetType(StockWasteCollection)), StockWasteCollection)
			_alwaysFetchStockWaste = info.GetBoolean("_alwaysFetchStockWaste")
			_alreadyFetchedStockWaste = info.GetBoolean("_alreadyFetchedStockWaste")
			' The collections whose names contain "Via" follow the same three-value pattern as the
			' direct collections above. Several of them share a type, such as
			' CashAccountCollection, CurrencyCollection, CustomerCollection and VendorCollection,
			' and again only the key decides which field receives which list.
			_cashAccountCollectionViaCustomerAssetSale = CType(info.GetValue("_cashAccountCollectionViaCustomerAssetSale", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerAssetSale")
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale")
			_cashAccountCollectionViaCustomerSale = CType(info.GetValue("_cashAccountCollectionViaCustomerSale", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerSale")
			_alreadyFetchedCashAccountCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerSale")
			_currencyCollectionViaPurchase = CType(info.GetValue("_currencyCollectionViaPurchase", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchase = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchase")
			_alreadyFetchedCurrencyCollectionViaPurchase = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchase")
			_currencyCollectionViaAssetPurchase = CType(info.GetValue("_currencyCollectionViaAssetPurchase", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchCurrencyCollectionViaAssetPurchase")
			_alreadyFetchedCurrencyCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaAssetPurchase")
			_currencyCollectionViaPurchaseReturn = CType(info.GetValue("_currencyCollectionViaPurchaseReturn", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseReturn")
			_alreadyFetchedCurrencyCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseReturn")
			_currencyCollectionViaPurchaseOrder = CType(info.GetValue("_currencyCollectionViaPurchaseOrder", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseOrder")
			_alreadyFetchedCurrencyCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseOrder")
			_customerCollectionViaCustomerSale = CType(info.GetValue("_customerCollectionViaCustomerSale", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerSale")
			_alreadyFetchedCustomerCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerSale")
			_customerCollectionViaCustomerAssetSale = CType(info.GetValue("_customerCollectionViaCustomerAssetSale", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerAssetSale")
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerAssetSale")
			_customerCollectionViaPos = CType(info.GetValue("_customerCollectionViaPos", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaPos = info.GetBoolean("_alwaysFetchCustomerCollectionViaPos")
			_alreadyFetchedCustomerCollectionViaPos = info.GetBoolean("_alreadyFetchedCustomerCollectionViaPos")
			_customerCollectionViaCustomerDeliveryNote = CType(info.GetValue("_customerCollectionViaCustomerDeliveryNote", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerDeliveryNote = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerDeliveryNote")
			_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote")
			_customerCollectionViaCustomerQuotation = CType(info.GetValue("_customerCollectionViaCustomerQuotation", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerQuotation")
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerQuotation")
			_customerCollectionViaCustomerReturn = CType(info.GetValue("_customerCollectionViaCustomerReturn", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerReturn = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReturn")
			_alreadyFetchedCustomerCollectionViaCustomerReturn = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReturn")
			_employeeCollectionViaCustomerAssetSale = CType(info.GetValue("_employeeCollectionViaCustomerAssetSale", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerAssetSale")
			_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale")
			_employeeCollectionViaCustomerSale = CType(info.GetValue("_employeeCollectionViaCustomerSale", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerSale")
			_alreadyFetchedEmployeeCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerSale")
			_employeeCollectionViaCustomerQuotation = CType(info.GetValue("_employeeCollectionViaCustomerQuotation", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerQuotation")
			_alreadyFetchedEmployeeCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerQuotation")
			_inventoryItemCollectionViaInventoryStock = CType(info.GetValue("_inventoryItemCollectionViaInventoryStock", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaInventoryStock = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaInventoryStock")
			_alreadyFetchedInventoryItemCollectionViaInventoryStock = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaInventoryStock")
			_vendorCollectionViaAssetPurchase = CType(info.GetValue("_vendorCollectionViaAssetPurchase", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchVendorCollectionViaAssetPurchase")
			_alreadyFetchedVendorCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedVendorCollectionViaAssetPurchase")
			_vendorCollectionViaPurchaseReturn = CType(info.GetValue("_vendorCollectionViaPurchaseReturn", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseReturn")
			_alreadyFetchedVendorCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseReturn")
			_vendorCollectionViaPurchase = CType(info.GetValue("_vendorCollectionViaPurchase", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchase = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchase")
			_alreadyFetchedVendorCollectionViaPurchase = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchase")
			_vendorCollectionViaPurchaseOrder = CType(info.GetValue("_vendorCollectionViaPurchaseOrder", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseOrder")
			_alreadyFetchedVendorCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseOrder")
			' Single related entities are read as AccountEntity and may come back as Nothing. The
			' Nothing check is needed because AddHandler on a null reference raises a
			' NullReferenceException. When the account is present, its AfterSave event is wired to
			' OnEntityAfterSave so this entity is notified when the account is saved.
			_accountSalesIncome = CType(info.GetValue("_accountSalesIncome", GetType(AccountEntity)), AccountEntity)
			If Not _accountSalesIncome Is Nothing Then
				AddHandler _accountSalesIncome.AfterSave, AddressOf OnEntityAfterSave
			End If
			' A single reference carries four stored values instead of three. The extra one is a
			' returns-new-if-not-found flag, read after the entity and before the two fetch flags.
			' It is restored whether or not the account itself was Nothing.
			_accountSalesIncomeReturnsNewIfNotFound = info.GetBoolean("_accountSalesIncomeReturnsNewIfNotFound")
			_alwaysFetchAccountSalesIncome = info.GetBoolean("_alwaysFetchAccountSalesIncome")
			_alreadyFetchedAccountSalesIncome = info.GetBoolean("_alreadyFetchedAccountSalesIncome")

			' The same read, null-check, handler and flags sequence repeats for each of the four
			' account references. All four have the AccountEntity type and differ only by key and
			' field.
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' The cost-of-sales account is restored third here, but in
			' PerformDesyncSetupFKFieldChange its field index, 13, comes after the
			' inventory-assets index, 12. The order of reads in this constructor has no tie to
			' those field indices.
			_accountCostOfSales = CType(info.GetValue("_accountCostOfSales", GetType(AccountEntity)), AccountEntity)
			If Not _accountCostOfSales Is Nothing Then
				AddHandler _accountCostOfSales.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountCostOfSalesReturnsNewIfNotFound = info.GetBoolean("_accountCostOfSalesReturnsNewIfNotFound")
			_alwaysFetchAccountCostOfSales = info.GetBoolean("_alwaysFetchAccountCostOfSales")
			_alreadyFetchedAccountCostOfSales = info.GetBoolean("_alreadyFetchedAccountCostOfSales")

			_accountInventoryAssets = CType(info.GetValue("_accountInventoryAssets", GetType(AccountEntity)), AccountEntity)
			If Not _accountInventoryAssets Is Nothing Then
				AddHandler _accountInventoryAssets.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountInventoryAssetsReturnsNewIfNotFound = info.GetBoolean("_accountInventoryAssetsReturnsNewIfNotFound")
			_alwaysFetchAccountInventoryAssets = info.GetBoolean("_alwaysFetchAccountInventoryAssets")
			_alreadyFetchedAccountInventoryAssets = info.GetBoolean("_alreadyFetchedAccountInventoryAssets")
			' FixupDeserialization runs last, after every related member and handler is in place.
			' It receives the project's field info and persistence info singletons so the base
			' class can finish rebuilding the entity's field data.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' ===================================================================================================

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desynchronization of a related entity after the FK field it is bound to has changed.</summary>
		''' <param name="fieldIndex">The index of the FK field which has changed.</param>
		''' <remarks>Contains custom LLBLGen Pro logic. This method is automatically called by LLBLGen Pro generated code.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Field indices 10 to 13 are this entity's foreign-key fields to the four accounts. A
			' changed index picks which reference to detach. For example, a change to the field at
			' index 11 calls DesetupSyncAccount(True, False) and then sets _alreadyFetchedAccount
			' to False, so the old Account reference is no longer counted as fetched for the new
			' key value.
			Select Case fieldIndex
				Case 10
					' Each of the four cases passes the same (True, False) arguments to its
					' desetup method. Each case also clears the matching already-fetched flag only
					' after the desetup call returns.
					DesetupSyncAccountSalesIncome(True, False)
					' __LLBLGENPRO_USER_CODE_REGION_START AfterDesyncAccountSalesIncome
					' __LLBLGENPRO_USER_CODE_REGION_END
					_alreadyFetchedAccountSalesIncome = False
				Case 11
					DesetupSyncAccount(True, False)
					' __LLBLGENPRO_USER_CODE_REGION_START AfterDesyncAccount
					' __LLBLGENPRO_USER_CODE_REGION_END
					_alreadyFetchedAccount = False
				Case 12
					' Index 12 maps to the inventory-assets account and index 13 to the
					' cost-of-sales account. Adding or reordering entity fields would move these
					' indices, and every case label here would then have to follow.
					DesetupSyncAccountInventoryAssets(True, False)
					' __LLBLGENPRO_USER_CODE_REGION_START AfterDesyncAccountInventoryAssets
					' __LLBLGENPRO_USER_CODE_REGION_END
					_alreadyFetchedAccountInventoryAssets = False
				Case 13
					DesetupSyncAccountCostOfSales(True, False)
					' __LLBLGENPRO_USER_CODE_REGION_START AfterDesyncAccountCostOfSales
					' __LLBLGENPRO_USER_CODE_REGION_END
					_alreadyFetchedAccountCostOfSales = False
				' Any index that is not one of the four account foreign keys goes to the base
				' implementation. This includes the Warehouse's own non-key fields, so those are
				' still handled there.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Ready to use inheritance info provider instance.</returns>
		''' <remarks>Only useful for entity classes in inheritance hierarchies.</remarks>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The same project-wide singleton instance is returned on every call rather than a new
			' provider per entity. The base class uses it when it needs inheritance information
			' for this entity type.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		'	Set the fetch status to true, depending on the prefetch path the entity was fetched with. This
		'	will ensure the state is according to the information it represents in the DB
		''' <summary>Performs post-reading fixups.</summary>
		''' <remarks>Contains custom LLBLGen Pro logic. This method is automatically called by LLBLGen Pro generated code.</remarks>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a collection's already-fetched flag is derived only from whether
			' it holds items. Three items read in give True, while an empty collection gives
			' False, so an empty relation ends up looking the same as one never fetched. Every
			' collection field must already be non-Nothing when this runs, because .Count is read
			' on each one without a check.
			_alreadyFetchedAssetPurchase = (_assetPurchase.Count > 0)
			_alreadyFetchedAssetWaste = (_assetWaste.Count > 0)
			_alreadyFetchedCustomerAssetSale = (_customerAssetSale.Count > 0)
			_alreadyFetchedCustomerDeliveryNote = (_customerDeliveryNote.Count > 0)
			_alreadyFetchedCustomerQuotation = (_customerQuotation.Count > 0)
			_alreadyFetchedCustomerReturn = (_customerReturn.Count > 0)
			_alreadyFetchedCustomerSale = (_customerSale.Count > 0)
			_alreadyFetchedInventoryStock = (_inventoryStock.Count > 0)
			_alreadyFetchedPos = (_pos.Count > 0)
			_alreadyFetchedPurchase = (_purchase.Count > 0)
			_alreadyFetchedPurchaseOrder = (_purchaseOrder.Count > 0)
			_alreadyFetchedPurchaseReturn = (_purchaseReturn.Count > 0)
			_alreadyFetchedStockAdjustment = (_stockAdjustment.Count > 0)
			' The two stock-transfer directions are judged independently. A warehouse that has
			' only outgoing transfers in the XML gets True for the From list and False for the To
			' list.
			_alreadyFetchedStockTransferWarehouseTo = (_stockTransferWarehouseTo.Count > 0)
			_alreadyFetchedStockTransferWarehouseFrom = (_stockTransferWarehouseFrom.Count > 0)
			_alreadyFetchedStockWaste = (_stockWaste.Count > 0)
			' The "Via" collections use the same Count > 0 rule as the direct collections above. A
			' "Via" list that was read in empty is therefore treated as not fetched, exactly like
			' an empty direct list.
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = (_cashAccountCollectionViaCustomerAssetSale.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerSale = (_cashAccountCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedCurrencyCollectionViaPurchase = (_currencyCollectionViaPurchase.Count > 0)
			_alreadyFetchedCurrencyCollectionViaAssetPurchase = (_currencyCollectionViaAssetPurchase.Count > 0)
			_alreadyFetchedCurrencyCollectionViaPurchaseReturn = (_currencyCollectionViaPurchaseReturn.Count > 0)
			_alreadyFetchedCurrencyCollectionViaPurchaseOrder = (_currencyCollectionViaPurchaseOrder.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerSale = (_customerCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = (_customerCollectionViaCustomerAssetSale.Count > 0)
			_alreadyFetchedCustomerCollectionViaPos = (_customerCollectionViaPos.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = (_customerCollectionViaCustomerDeliveryNote.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = (_customerCollectionViaCustomerQuotation.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerReturn = (_customerCollectionViaCustomerReturn.Count > 0)
			_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = (_employeeCollectionViaCustomerAssetSale.Count > 0)
			_alreadyFetchedEmployeeCollectionViaCustomerSale = (_employeeCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedEmployeeCollectionViaCustomerQuotation = (_employeeCollectionViaCustomerQuotation.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaInventoryStock = (_inventoryItemCollectionViaInventoryStock.Count > 0)
			_alreadyFetchedVendorCollectionViaAssetPurchase = (_vendorCollectionViaAssetPurchase.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchaseReturn = (_vendorCollectionViaPurchaseReturn.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchase = (_vendorCollectionViaPurchase.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchaseOrder = (_vendorCollectionViaPurchaseOrder.Count > 0)

			' Single references use presence instead of a count: an account read from the XML
			' gives True, and Nothing gives False. The always-fetch and returns-new-if-not-found
			' flags are left untouched by this method.
			_alreadyFetchedAccountSalesIncome = Not (_accountSalesIncome Is Nothing)
			_alreadyFetchedAccount = Not (_account Is Nothing)
			_alreadyFetchedAccountCostOfSales = Not (_accountCostOfSales Is Nothing)
			_alreadyFetchedAccountInventoryAssets = Not (_accountInventoryAssets Is Nothing)
		End Sub

		''' <summary>
		''' Resolves the relations for a named field by passing the same name to
		''' GetRelationsForField and returning its RelationCollection unchanged.
		''' </summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
	End Class
End Namespace
