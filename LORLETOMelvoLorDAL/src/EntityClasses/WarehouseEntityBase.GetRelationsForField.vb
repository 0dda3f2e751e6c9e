' Maps a field name on a warehouse entity to the relation path that reaches that field's related
' data from the warehouse. Names of directly related entities or collections give one relation
' keyed on a warehouse id or account-id column. Names with a "CollectionVia" suffix give a
' two-step path through an intermediate document, with aliases that tie the two joins together.
' The method keeps no state and builds a new collection on every call.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace EntityClasses
Partial Public MustInherit Class WarehouseEntityBase
    Inherits CommonEntityBase
    

    ''' <summary>
    ''' Shared, so it is called without an instance. A name that matches no Case label yields an
    ''' empty collection rather than an error. That includes Nothing, which VB compares as an empty
    ''' string.
    ''' </summary>
    Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
        ' Created before the Select so that the unmatched path still returns an empty, non-null
        ' collection the caller can iterate.
        Dim toReturn As New RelationCollection()
        Select Case fieldName
            ' The first four cases all reach the account entity but use different warehouse
            ' account-id columns. The field name alone selects between the sales-income,
            ' sales-return, cost-of-sales and inventory-assets accounts.
            Case "AccountSalesIncome"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrSalesIncomeAccountId)
            ' The plain "Account" name is the one bound to the sales-return account id, so a
            ' caller asking for "Account" gets that join and not the sales-income one.
            Case "Account"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrSalesReturnAccountId)
            Case "AccountCostOfSales"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrCostOfSalesAccountId)
            Case "AccountInventoryAssets"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrInventoryAssetsAccountId)
            ' From here through StockWaste, each name is a relation from the warehouse to
            ' documents that carry its id. These single relations are added without aliases, so
            ' the joins use the entities' default names.
            Case "AssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId)
            Case "AssetWaste"
                toReturn.Add(WarehouseEntity.Relations.AssetWasteEntityUsingStrWarehouseFromId)
            Case "CustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId)
            Case "CustomerDeliveryNote"
                toReturn.Add(WarehouseEntity.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId)
            Case "CustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId)
            Case "CustomerReturn"
                toReturn.Add(WarehouseEntity.Relations.CustomerReturnEntityUsingStrWarehouseId)
            Case "CustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId)
            Case "InventoryStock"
                toReturn.Add(WarehouseEntity.Relations.InventoryStockEntityUsingStrWarehouseId)
            Case "Pos"
                toReturn.Add(WarehouseEntity.Relations.PosEntityUsingStrWarehouseId)
            Case "Purchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId)
            Case "PurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId)
            Case "PurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId)
            Case "StockAdjustment"
                toReturn.Add(WarehouseEntity.Relations.StockAdjustmentEntityUsingStrWarehouseId)
            ' The two stock-transfer names reach the same entity through different columns,
            ' warehouse-to id versus warehouse-from id. Swapping them would return transfers in
            ' the opposite direction.
            Case "StockTransferWarehouseTo"
                toReturn.Add(WarehouseEntity.Relations.StockTransferEntityUsingStrWarehouseToId)
            Case "StockTransferWarehouseFrom"
                toReturn.Add(WarehouseEntity.Relations.StockTransferEntityUsingStrWarehouseFromId)
            Case "StockWaste"
                toReturn.Add(WarehouseEntity.Relations.StockWasteEntityUsingStrWarehouseFromId)
            ' Each "CollectionVia" case adds two relations in order: warehouse to intermediate
            ' document, then intermediate to target. The first relation's end alias equals the
            ' second relation's start alias, which makes the second join start from the same
            ' aliased intermediate rather than a separate copy of that table.
            Case "CashAccountCollectionViaCustomerAssetSale"
                ' "WarehouseEntity__" aliases the warehouse side, so a query using this path must
                ' refer to the warehouse under that alias. JoinHint.None requests no particular
                ' join type.
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                ' The target side gets String.Empty as its alias, so the cash account appears
                ' under its ordinary name while the intermediate stays aliased as
                ' "CustomerAssetSale_".
                toReturn.Add(CustomerAssetSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "CashAccountCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
            ' The four currency paths start from different purchase-type documents. For example,
            ' "CurrencyCollectionViaPurchase" joins WarehouseEntity__ to Purchase_ on the
            ' warehouse id, then Purchase_ to the currency on its currency id.
            Case "CurrencyCollectionViaPurchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "Purchase_", JoinHint.None)
                toReturn.Add(PurchaseEntity.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaAssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "AssetPurchase_", JoinHint.None)
                toReturn.Add(AssetPurchaseEntity.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaPurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseReturn_", JoinHint.None)
                toReturn.Add(PurchaseReturnEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaPurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseOrder_", JoinHint.None)
                toReturn.Add(PurchaseOrderEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", String.Empty, JoinHint.None)
            ' Some intermediates serve more than one target. This first relation is identical to
            ' the one in "CashAccountCollectionViaCustomerSale", and only the second step differs.
            ' Changing a warehouse-to-document relation therefore affects every path routed
            ' through that document.
            Case "CustomerCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                toReturn.Add(CustomerAssetSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaPos"
                toReturn.Add(WarehouseEntity.Relations.PosEntityUsingStrWarehouseId, "WarehouseEntity__", "Pos_", JoinHint.None)
                toReturn.Add(PosEntity.Relations.CustomerEntityUsingStrCustomerId, "Pos_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerDeliveryNote"
                toReturn.Add(WarehouseEntity.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerDeliveryNote_", JoinHint.None)
                toReturn.Add(CustomerDeliveryNoteEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerQuotation_", JoinHint.None)
                toReturn.Add(CustomerQuotationEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerQuotation_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerReturn"
                toReturn.Add(WarehouseEntity.Relations.CustomerReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerReturn_", JoinHint.None)
                toReturn.Add(CustomerReturnEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReturn_", String.Empty, JoinHint.None)
            ' The employee paths follow the sales-employee id column on each document, not any
            ' other employee reference.
            Case "EmployeeCollectionViaCustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                toReturn.Add(CustomerAssetSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "EmployeeCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
            Case "EmployeeCollectionViaCustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerQuotation_", JoinHint.None)
                toReturn.Add(CustomerQuotationEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)
            ' Traced: "InventoryItemCollectionViaInventoryStock" returns two relations. The first
            ' joins the warehouse (WarehouseEntity__) to stock rows (InventoryStock_) on the
            ' warehouse id. The second joins InventoryStock_ to the inventory item on the product
            ' id column.
            Case "InventoryItemCollectionViaInventoryStock"
                toReturn.Add(WarehouseEntity.Relations.InventoryStockEntityUsingStrWarehouseId, "WarehouseEntity__", "InventoryStock_", JoinHint.None)
                toReturn.Add(InventoryStockEntity.Relations.InventoryItemEntityUsingStrProductId, "InventoryStock_", String.Empty, JoinHint.None)
            ' The vendor paths run over the same four purchase-type documents as the currency
            ' ones, changing only the second relation to follow the vendor id.
            Case "VendorCollectionViaAssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "AssetPurchase_", JoinHint.None)
                toReturn.Add(AssetPurchaseEntity.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaPurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseReturn_", JoinHint.None)
                toReturn.Add(PurchaseReturnEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaPurchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "Purchase_", JoinHint.None)
                toReturn.Add(PurchaseEntity.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)
            ' A two-step name added after this one needs both relations, with the first relation's
            ' end alias repeated as the second's start alias, so the second join lines up with the
            ' first.
            Case "VendorCollectionViaPurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseOrder_", JoinHint.None)
                toReturn.Add(PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)
        End Select
        ' Returns the collection holding zero, one or two relations, depending on which case
        ' matched.
        Return toReturn
    End Function
End Class
End Namespace
