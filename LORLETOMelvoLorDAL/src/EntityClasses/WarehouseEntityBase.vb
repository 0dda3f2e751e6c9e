' Declares the abstract, serializable partial base for the warehouse entity, built on
' CommonEntityBase, and holds its relation state and its constructors. Each related set of records
' gets a collection field and a pair of flags, and each of the four AccountEntity references gets
' a third flag as well. A shared constructor builds the per-type custom property dictionaries
' once. Every instance constructor forwards to InitClassEmpty or InitClassFetch, passing Nothing
' for any validator or prefetch path that its overload does not take, so all setup lives in those
' two routines.
Imports System
Imports System.Collections.Generic

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Base class for the WarehouseEntity class.</summary>
	<Serializable()> _
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		''' <summary>
		''' WithEvents lets other parts of this partial class attach handlers with Handles clauses.
		''' Assigning a new collection to the field moves those handlers from the old instance to
		''' the new one, so it should be replaced by assignment rather than worked around.
		''' </summary>
		Private WithEvents _assetPurchase As AssetPurchaseCollection
		''' <summary>
		''' Each relation below follows the same pattern: a collection field plus two Boolean flags
		''' named alwaysFetch and alreadyFetched. The flags start as False, like any Boolean field,
		''' until initialization code sets them.
		''' </summary>
		Private _alwaysFetchAssetPurchase, _alreadyFetchedAssetPurchase As Boolean
		Private WithEvents _assetWaste As AssetWasteCollection
		Private _alwaysFetchAssetWaste, _alreadyFetchedAssetWaste As Boolean
		Private WithEvents _customerAssetSale As CustomerAssetSaleCollection
		Private _alwaysFetchCustomerAssetSale, _alreadyFetchedCustomerAssetSale As Boolean
		Private WithEvents _customerDeliveryNote As CustomerDeliveryNoteCollection
		Private _alwaysFetchCustomerDeliveryNote, _alreadyFetchedCustomerDeliveryNote As Boolean
		Private WithEvents _customerQuotation As CustomerQuotationCollection
		Private _alwaysFetchCustomerQuotation, _alreadyFetchedCustomerQuotation As Boolean
		Private WithEvents _customerReturn As CustomerReturnCollection
		Private _alwaysFetchCustomerReturn, _alreadyFetchedCustomerReturn As Boolean
		Private WithEvents _customerSale As CustomerSaleCollection
		Private _alwaysFetchCustomerSale, _alreadyFetchedCustomerSale As Boolean
		Private WithEvents _inventoryStock As InventoryStockCollection
		Private _alwaysFetchInventoryStock, _alreadyFetchedInventoryStock As Boolean
		Private WithEvents _pos As PosCollection
		Private _alwaysFetchPos, _alreadyFetchedPos As Boolean
		Private WithEvents _purchase As PurchaseCollection
		Private _alwaysFetchPurchase, _alreadyFetchedPurchase As Boolean
		Private WithEvents _purchaseOrder As PurchaseOrderCollection
		Private _alwaysFetchPurchaseOrder, _alreadyFetchedPurchaseOrder As Boolean
		Private WithEvents _purchaseReturn As PurchaseReturnCollection
		Private _alwaysFetchPurchaseReturn, _alreadyFetchedPurchaseReturn As Boolean
		Private WithEvents _stockAdjustment As StockAdjustmentCollection
		Private _alwaysFetchStockAdjustment, _alreadyFetchedStockAdjustment As Boolean
		''' <summary>
		''' Two separate fields share the StockTransferCollection type and differ only by the To and
		''' From suffix. Keep their flags paired by that suffix, because mixing them up would mark
		''' the wrong one as fetched.
		''' </summary>
		Private WithEvents _stockTransferWarehouseTo As StockTransferCollection
		Private _alwaysFetchStockTransferWarehouseTo, _alreadyFetchedStockTransferWarehouseTo As Boolean
		Private WithEvents _stockTransferWarehouseFrom As StockTransferCollection
		Private _alwaysFetchStockTransferWarehouseFrom, _alreadyFetchedStockTransferWarehouseFrom As Boolean
		Private WithEvents _stockWaste As StockWasteCollection
		Private _alwaysFetchStockWaste, _alreadyFetchedStockWaste As Boolean
		''' <summary>
		''' The fields from here to the account references follow the same collection-and-two-flags
		''' pattern, but they are named "Via" another set. Several of them share one collection
		''' type, such as CashAccountCollection twice and CustomerCollection six times.
		''' </summary>
		Private WithEvents _cashAccountCollectionViaCustomerAssetSale As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerAssetSale, _alreadyFetchedCashAccountCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerSale As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerSale, _alreadyFetchedCashAccountCollectionViaCustomerSale As Boolean
		Private WithEvents _currencyCollectionViaPurchase As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchase, _alreadyFetchedCurrencyCollectionViaPurchase As Boolean
		Private WithEvents _currencyCollectionViaAssetPurchase As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaAssetPurchase, _alreadyFetchedCurrencyCollectionViaAssetPurchase As Boolean
		Private WithEvents _currencyCollectionViaPurchaseReturn As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseReturn, _alreadyFetchedCurrencyCollectionViaPurchaseReturn As Boolean
		Private WithEvents _currencyCollectionViaPurchaseOrder As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseOrder, _alreadyFetchedCurrencyCollectionViaPurchaseOrder As Boolean
		Private WithEvents _customerCollectionViaCustomerSale As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerSale, _alreadyFetchedCustomerCollectionViaCustomerSale As Boolean
		Private WithEvents _customerCollectionViaCustomerAssetSale As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerAssetSale, _alreadyFetchedCustomerCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _customerCollectionViaPos As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaPos, _alreadyFetchedCustomerCollectionViaPos As Boolean
		Private WithEvents _customerCollectionViaCustomerDeliveryNote As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerDeliveryNote, _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote As Boolean
		Private WithEvents _customerCollectionViaCustomerQuotation As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerQuotation, _alreadyFetchedCustomerCollectionViaCustomerQuotation As Boolean
		Private WithEvents _customerCollectionViaCustomerReturn As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerReturn, _alreadyFetchedCustomerCollectionViaCustomerReturn As Boolean
		Private WithEvents _employeeCollectionViaCustomerAssetSale As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaCustomerAssetSale, _alreadyFetchedEmployeeCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _employeeCollectionViaCustomerSale As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaCustomerSale, _alreadyFetchedEmployeeCollectionViaCustomerSale As Boolean
		Private WithEvents _employeeCollectionViaCustomerQuotation As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaCustomerQuotation, _alreadyFetchedEmployeeCollectionViaCustomerQuotation As Boolean
		Private WithEvents _inventoryItemCollectionViaInventoryStock As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaInventoryStock, _alreadyFetchedInventoryItemCollectionViaInventoryStock As Boolean
		Private WithEvents _vendorCollectionViaAssetPurchase As VendorCollection
		Private _alwaysFetchVendorCollectionViaAssetPurchase, _alreadyFetchedVendorCollectionViaAssetPurchase As Boolean
		Private WithEvents _vendorCollectionViaPurchaseReturn As VendorCollection
		Private _alwaysFetchVendorCollectionViaPurchaseReturn, _alreadyFetchedVendorCollectionViaPurchaseReturn As Boolean
		Private WithEvents _vendorCollectionViaPurchase As VendorCollection
		Private _alwaysFetchVendorCollectionViaPurchase, _alreadyFetchedVendorCollectionViaPurchase As Boolean
		Private WithEvents _vendorCollectionViaPurchaseOrder As VendorCollection
		Private _alwaysFetchVendorCollectionViaPurchaseOrder, _alreadyFetchedVendorCollectionViaPurchaseOrder As Boolean
		''' <summary>
		''' The four single AccountEntity references each carry a third flag, ReturnsNewIfNotFound,
		''' alongside the usual alwaysFetch and alreadyFetched pair. All four use the same
		''' AccountEntity type, so only the field name tells them apart.
		''' </summary>
		Private WithEvents _accountSalesIncome As AccountEntity
		Private _alwaysFetchAccountSalesIncome, _alreadyFetchedAccountSalesIncome, _accountSalesIncomeReturnsNewIfNotFound As Boolean
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _accountCostOfSales As AccountEntity
		Private _alwaysFetchAccountCostOfSales, _alreadyFetchedAccountCostOfSales, _accountCostOfSalesReturnsNewIfNotFound As Boolean
		Private WithEvents _accountInventoryAssets As AccountEntity
		Private _alwaysFetchAccountInventoryAssets, _alreadyFetchedAccountInventoryAssets, _accountInventoryAssetsReturnsNewIfNotFound As Boolean

		''' <summary>
		''' This dictionary is Shared, so one instance serves every warehouse entity in the process.
		''' It is built by the shared constructor, not per instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' This maps a string key to its own dictionary of string pairs, one inner dictionary per
		''' key. Like the dictionary above it, it is shared across all instances.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Constructors"
		''' <summary>Static constructor for the <see cref="WarehouseEntityBase"/> class.</summary>
		Shared Sub New()
			' The runtime runs a shared constructor once, before the first instance is created or
			' any shared member is used. That makes both dictionaries ready before any instance
			' constructor runs.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> Initializes a new instance of the <see cref="WarehouseEntityBase"/> class.</summary>
		Public Sub New()

			' The parameterless overload passes Nothing as its only argument, so no validator is
			' set here.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="WarehouseEntityBase"/> class.</summary>
		''' <param name="strWarehouseId"></param>
		Public Sub New(ByVal strWarehouseId As System.String)
			' With only an id given, both the validator and the prefetch path go to InitClassFetch
			' as Nothing, in that argument order: id, validator, prefetch path.
			InitClassFetch(strWarehouseId, Nothing, Nothing)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="WarehouseEntityBase"/> class. Uses the <see cref="IPrefetchPath"/> object specified to eagerly load the entity graph specified in the prefetch path.</summary>
		''' <param name="strWarehouseId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>
		Public Sub New(ByVal strWarehouseId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			' The prefetch path fills the third position in InitClassFetch's argument list. A
			' caller writing New(id, Nothing) with a bare Nothing could match both this overload
			' and the IValidator one, so such a call needs a typed variable or cast to pick one.
			InitClassFetch(strWarehouseId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="WarehouseEntityBase"/> class.</summary>
		''' <param name="strWarehouseId"></param>
		''' <param name="validator">The custom validator object for this WarehouseEntity</param>
		Public Sub New(ByVal strWarehouseId As System.String, ByVal validator As IValidator)
			' This is the validator counterpart to the overload above: the validator takes the
			' second position, and the prefetch path is left as Nothing.
			InitClassFetch(strWarehouseId, validator, Nothing)
		End Sub


#End Region


	End Class
End Namespace
