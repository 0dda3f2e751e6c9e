' Prepares a warehouse entity's in-memory relation state and loads it by key. InitClassMembers
' creates one collection per related entity type, each with a pair of fetch flags, and leaves the
' four account references empty. The Setup/Desetup pairs keep those four account references wired
' to the entity through the base class, always detaching the old account before attaching a new
' one. Fetch writes the key into the fields and asks the DAO from CreateDAOInstance to fill them.
' The shared members expose relation objects, the per-field custom-property tables and a prefetch
' element for asset purchases.
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase 
		Inherits CommonEntityBase

#Region "Private Methods"
		
		''' <summary>
		''' Must run before any related collection or account reference is read, because it is the
		''' only code here that gives them their start values; every collection begins with both
		''' fetch flags False and every account reference begins as Nothing.
		''' </summary>
		Private Sub InitClassMembers()
			' Each directly related collection gets its own entity factory so it can build
			' entities of its element type, and SetContainingEntityInfo records this warehouse
			' plus the name of the property on the child that points back to it.
			_assetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseEntityFactory())
			_assetPurchase.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchAssetPurchase = False
			_alreadyFetchedAssetPurchase = False
			_assetWaste = New LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory())
			_assetWaste.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchAssetWaste = False
			_alreadyFetchedAssetWaste = False
			_customerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleEntityFactory())
			_customerAssetSale.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchCustomerAssetSale = False
			_alreadyFetchedCustomerAssetSale = False
			_customerDeliveryNote = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDeliveryNoteEntityFactory())
			_customerDeliveryNote.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchCustomerDeliveryNote = False
			_alreadyFetchedCustomerDeliveryNote = False
			_customerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerQuotationEntityFactory())
			_customerQuotation.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchCustomerQuotation = False
			_alreadyFetchedCustomerQuotation = False
			_customerReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnEntityFactory())
			_customerReturn.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchCustomerReturn = False
			_alreadyFetchedCustomerReturn = False
			_customerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleEntityFactory())
			_customerSale.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchCustomerSale = False
			_alreadyFetchedCustomerSale = False
			_inventoryStock = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryStockEntityFactory())
			_inventoryStock.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchInventoryStock = False
			_alreadyFetchedInventoryStock = False
			_pos = New LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PosEntityFactory())
			_pos.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchPos = False
			_alreadyFetchedPos = False
			_purchase = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseEntityFactory())
			_purchase.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchPurchase = False
			_alreadyFetchedPurchase = False
			_purchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseOrderEntityFactory())
			_purchaseOrder.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchPurchaseOrder = False
			_alreadyFetchedPurchaseOrder = False
			_purchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseReturnEntityFactory())
			_purchaseReturn.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchPurchaseReturn = False
			_alreadyFetchedPurchaseReturn = False
			_stockAdjustment = New LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentEntityFactory())
			_stockAdjustment.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchStockAdjustment = False
			_alreadyFetchedStockAdjustment = False
			' Stock transfers reach the warehouse through two separate relations, so two
			' StockTransferCollection instances are kept, and the back-reference names
			' "WarehouseTo" and "WarehouseFrom" tell them apart even though both hold the same
			' entity type.
			_stockTransferWarehouseTo = New LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.StockTransferEntityFactory())
			_stockTransferWarehouseTo.SetContainingEntityInfo(Me, "WarehouseTo")
			_alwaysFetchStockTransferWarehouseTo = False
			_alreadyFetchedStockTransferWarehouseTo = False
			_stockTransferWarehouseFrom = New LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.StockTransferEntityFactory())
			_stockTransferWarehouseFrom.SetContainingEntityInfo(Me, "WarehouseFrom")
			_alwaysFetchStockTransferWarehouseFrom = False
			_alreadyFetchedStockTransferWarehouseFrom = False
			_stockWaste = New LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.StockWasteEntityFactory())
			_stockWaste.SetContainingEntityInfo(Me, "Warehouse")
			_alwaysFetchStockWaste = False
			_alreadyFetchedStockWaste = False
			' From here on the collections reach the warehouse through another entity, as their
			' names show, and unlike the direct collections above none of them is given
			' containing-entity info.
			_cashAccountCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerAssetSale = False
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = False
			_cashAccountCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerSale = False
			_alreadyFetchedCashAccountCollectionViaCustomerSale = False
			_currencyCollectionViaPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaPurchase = False
			_alreadyFetchedCurrencyCollectionViaPurchase = False
			_currencyCollectionViaAssetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaAssetPurchase = False
			_alreadyFetchedCurrencyCollectionViaAssetPurchase = False
			_currencyCollectionViaPurchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaPurchaseReturn = False
			_alreadyFetchedCurrencyCollectionViaPurchaseReturn = False
			_currencyCollectionViaPurchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaPurchaseOrder = False
			_alreadyFetchedCurrencyCollectionViaPurchaseOrder = False
			_customerCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerSale = False
			_alreadyFetchedCustomerCollectionViaCustomerSale = False
			_customerCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerAssetSale = False
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = False
			_customerCollectionViaPos = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaPos = False
			_alreadyFetchedCustomerCollectionViaPos = False
			_customerCollectionViaCustomerDeliveryNote = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerDeliveryNote = False
			_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = False
			_customerCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerQuotation = False
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = False
			_customerCollectionViaCustomerReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerReturn = False
			_alreadyFetchedCustomerCollectionViaCustomerReturn = False
			_employeeCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
			_alwaysFetchEmployeeCollectionViaCustomerAssetSale = False
			_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = False
			_employeeCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
			_alwaysFetchEmployeeCollectionViaCustomerSale = False
			_alreadyFetchedEmployeeCollectionViaCustomerSale = False
			_employeeCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
			_alwaysFetchEmployeeCollectionViaCustomerQuotation = False
			_alreadyFetchedEmployeeCollectionViaCustomerQuotation = False
			_inventoryItemCollectionViaInventoryStock = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaInventoryStock = False
			_alreadyFetchedInventoryItemCollectionViaInventoryStock = False
			_vendorCollectionViaAssetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			_alwaysFetchVendorCollectionViaAssetPurchase = False
			_alreadyFetchedVendorCollectionViaAssetPurchase = False
			_vendorCollectionViaPurchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			_alwaysFetchVendorCollectionViaPurchaseReturn = False
			_alreadyFetchedVendorCollectionViaPurchaseReturn = False
			_vendorCollectionViaPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			_alwaysFetchVendorCollectionViaPurchase = False
			_alreadyFetchedVendorCollectionViaPurchase = False
			_vendorCollectionViaPurchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			_alwaysFetchVendorCollectionViaPurchaseOrder = False
			_alreadyFetchedVendorCollectionViaPurchaseOrder = False
			' The four single account references start as Nothing with their ReturnsNewIfNotFound
			' flags set True; the Setup/Desetup methods below are the only code here that changes
			' the reference fields afterwards.
			_accountSalesIncome = Nothing
			_accountSalesIncomeReturnsNewIfNotFound = True
			_alwaysFetchAccountSalesIncome = False
			_alreadyFetchedAccountSalesIncome = False
			_account = Nothing
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			_accountCostOfSales = Nothing
			_accountCostOfSalesReturnsNewIfNotFound = True
			_alwaysFetchAccountCostOfSales = False
			_alreadyFetchedAccountCostOfSales = False
			_accountInventoryAssets = Nothing
			_accountInventoryAssetsReturnsNewIfNotFound = True
			_alwaysFetchAccountInventoryAssets = False
			_alreadyFetchedAccountInventoryAssets = False


			' Dependency injection runs only after every member above has its start value, and
			' OnInitClassMembersComplete runs last, so an override of that hook sees fully
			' initialized collections and flags.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are Shared, so they are built once for the entity type, not per
			' instance; CustomProperties hands out this same dictionary object.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' A new dictionary is created before every Add so that each field gets its own table;
			' reusing one instance would make all twenty fields share and overwrite the same
			' entries.
			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws ArgumentException on a duplicate key, so listing a field name
			' twice would make this setup fail.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAddress", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTelephone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrFacsimile", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnShowroom", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnMainWarehouse", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSalesIncomeAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSalesReturnAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrInventoryAssetsAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCostOfSalesAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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
		''' Detaches the current sales-income account: the base method gets the same handler and
		''' relation that SetupSyncAccountSalesIncome used, plus whether to notify the related
		''' entity and whether to reset the warehouse's StrSalesIncomeAccountId field, given as its
		''' WarehouseFieldIndex value.
		''' </summary>
		Private Sub DesetupSyncAccountSalesIncome(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate to the same method on the same instance compares equal in .NET, so
			' the handler passed here matches the one registered during setup. The back-reference
			' names "Warehouse", "Warehouse_", "Warehouse__" and "Warehouse___" differ per
			' relation, so each of the four AccountEntity links is told apart.
			Me.PerformDesetupSyncRelatedEntity(_accountSalesIncome, New PropertyChangedEventHandler(AddressOf OnAccountSalesIncomePropertyChanged), "AccountSalesIncome", _
				Relations.AccountEntityUsingStrSalesIncomeAccountId, True, signalRelatedEntity, "Warehouse__", resetFKFields, New Integer() { CInt(WarehouseFieldIndex.StrSalesIncomeAccountId) } )
			' The field is cleared only after the base method has used the old reference, so
			' detaching works on the account that was actually attached.
			_accountSalesIncome = Nothing
		End Sub

		''' <summary>
		''' Attaches a new sales-income account, or Nothing, and keeps the field and the base-class
		''' wiring in step.
		''' </summary>
		Private Sub SetupSyncAccountSalesIncome(ByVal relatedEntity As IEntity)
			' Compares by reference with Is, so passing the account already held does nothing. For
			' example, with _accountSalesIncome set to account A, calling this with A again skips
			' the detach and re-attach, and calling it with B detaches A first.
			If Not _accountSalesIncome Is relatedEntity Then
				' The old account is detached with both signalling and FK reset on before the new
				' one is stored, so the warehouse never stays wired to two sales-income accounts
				' at once.
				DesetupSyncAccountSalesIncome(True, True)
				' DirectCast lets Nothing through but throws InvalidCastException for any IEntity
				' that is not an AccountEntity.
				_accountSalesIncome = DirectCast(relatedEntity, AccountEntity)
				' The already-fetched flag is handed to the base method together with the
				' relation, and the empty string array names no extra properties.
				Me.PerformSetupSyncRelatedEntity(_accountSalesIncome, New PropertyChangedEventHandler(AddressOf OnAccountSalesIncomePropertyChanged), "AccountSalesIncome", Relations.AccountEntityUsingStrSalesIncomeAccountId, True, _alreadyFetchedAccountSalesIncome, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of related entity.</summary>
		Private Sub OnAccountSalesIncomePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>
		''' The reference named Account is tied to the StrSalesReturnAccountId field through
		''' AccountEntityUsingStrSalesReturnAccountId and uses the back-reference name
		''' "Warehouse___".
		''' </summary>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", _
				Relations.AccountEntityUsingStrSalesReturnAccountId, True, signalRelatedEntity, "Warehouse___", resetFKFields, New Integer() { CInt(WarehouseFieldIndex.StrSalesReturnAccountId) } )
			_account = Nothing
		End Sub

		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			If Not _account Is relatedEntity Then
				DesetupSyncAccount(True, True)
				_account = DirectCast(relatedEntity, AccountEntity)
				Me.PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrSalesReturnAccountId, True, _alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of related entity.</summary>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Same detach pattern for the cost-of-sales account, keyed on StrCostOfSalesAccountId with
		''' the plain back-reference name "Warehouse".
		''' </summary>
		Private Sub DesetupSyncAccountCostOfSales(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_accountCostOfSales, New PropertyChangedEventHandler(AddressOf OnAccountCostOfSalesPropertyChanged), "AccountCostOfSales", _
				Relations.AccountEntityUsingStrCostOfSalesAccountId, True, signalRelatedEntity, "Warehouse", resetFKFields, New Integer() { CInt(WarehouseFieldIndex.StrCostOfSalesAccountId) } )
			_accountCostOfSales = Nothing
		End Sub

		Private Sub SetupSyncAccountCostOfSales(ByVal relatedEntity As IEntity)
			If Not _accountCostOfSales Is relatedEntity Then
				DesetupSyncAccountCostOfSales(True, True)
				_accountCostOfSales = DirectCast(relatedEntity, AccountEntity)
				Me.PerformSetupSyncRelatedEntity(_accountCostOfSales, New PropertyChangedEventHandler(AddressOf OnAccountCostOfSalesPropertyChanged), "AccountCostOfSales", Relations.AccountEntityUsingStrCostOfSalesAccountId, True, _alreadyFetchedAccountCostOfSales, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of related entity.</summary>
		Private Sub OnAccountCostOfSalesPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Same detach pattern for the inventory-assets account, keyed on
		''' StrInventoryAssetsAccountId with back-reference name "Warehouse_".
		''' </summary>
		Private Sub DesetupSyncAccountInventoryAssets(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_accountInventoryAssets, New PropertyChangedEventHandler(AddressOf OnAccountInventoryAssetsPropertyChanged), "AccountInventoryAssets", _
				Relations.AccountEntityUsingStrInventoryAssetsAccountId, True, signalRelatedEntity, "Warehouse_", resetFKFields, New Integer() { CInt(WarehouseFieldIndex.StrInventoryAssetsAccountId) } )
			_accountInventoryAssets = Nothing
		End Sub

		Private Sub SetupSyncAccountInventoryAssets(ByVal relatedEntity As IEntity)
			If Not _accountInventoryAssets Is relatedEntity Then
				DesetupSyncAccountInventoryAssets(True, True)
				_accountInventoryAssets = DirectCast(relatedEntity, AccountEntity)
				Me.PerformSetupSyncRelatedEntity(_accountInventoryAssets, New PropertyChangedEventHandler(AddressOf OnAccountInventoryAssetsPropertyChanged), "AccountInventoryAssets", Relations.AccountEntityUsingStrInventoryAssetsAccountId, True, _alreadyFetchedAccountInventoryAssets, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of related entity.</summary>
		Private Sub OnAccountInventoryAssetsPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

#End Region


#Region "Custom Persistence Logic"

		''' <summary>Fetches the contents of this Entity using the passed in PrefetchPath to optionally prefetch related entities.
		''' </summary>
		Private Function Fetch(ByVal strWarehouseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			' The Try/Finally makes OnFetchComplete run even when OnFetch, DAO creation or the
			' fetch itself throws; the exception still reaches the caller.
			Try
				OnFetch()

				Dim dao As IDao = CreateDAOInstance()

				' The key is written straight into the StrWarehouseId field so that FetchExisting,
				' which gets only this entity, can find the row from the entity's own fields.
				Me.Fields(CInt(WarehouseFieldIndex.StrWarehouseId)).ForcedCurrentValueWrite(strWarehouseId)
				' The fetch runs inside the entity's current transaction, if any, and passes the
				' prefetch path, context and field include/exclude list through unchanged.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' The result comes from the field state, not from an exception: when no row
				' matches the key the state is not Fetched and the function returns False.
				Return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)

			Finally
				OnFetchComplete()
			End Try

		End Function

#End Region

#Region "Custom Methods and Properties"

		''' <summary>
		''' Fetch calls this to get the DAO, so the Warehouse-specific DAO from DAOFactory is what
		''' reads the row.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAL.FactoryClasses.DAOFactory.CreateWarehouseDAO()
		End Function

		''' <summary>
		''' Returns a new WarehouseEntityFactory on every call, so callers never share a factory
		''' instance.
		''' </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New DAL.FactoryClasses.WarehouseEntityFactory()
		End Function

#End Region

#Region "Shared Code"

		''' <summary>Gets an instance of the RelationCollection for the entity type it's called on.</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.WarehouseRelations
			Get
				' Every read of Relations builds a new WarehouseRelations, so callers should keep
				' the result when they read several relations from it.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.WarehouseRelations()
			End Get
		End Property
		
		''' <summary>Gets a hashtable containing the custom properties of this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, so a change made through this property is
				' seen by every Warehouse entity.
				Return _customProperties
			End Get
		End Property
		
		''' <summary>Returns the IPrefetchPathElement to be used to eagerly fetch the related entity(ies) of type 'AssetPurchaseEntity'.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetPurchase() As IPrefetchPathElement
			Get
				' Builds a one-to-many prefetch element from warehouse to asset purchases. It uses
				' the first relation that GetRelationsForField returns for "AssetPurchase", an
				' empty AssetPurchaseCollection as the target, and both entity types as integer
				' EntityType values.
				Return New PrefetchPathElement(New AssetPurchaseCollection(), CType(GetRelationsForField("AssetPurchase")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AssetPurchaseEntity), 0, Nothing, Nothing, Nothing, "AssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region
	End Class
End Namespace
