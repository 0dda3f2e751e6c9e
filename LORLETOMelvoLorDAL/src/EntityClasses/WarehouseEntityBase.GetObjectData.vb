' Supplies the custom serialization step for the warehouse entity base class. When the entity is
' written out through ISerializable, GetObjectData records each related collection and each
' related single entity under a string key equal to its field name. It also writes the lazy-load
' bookkeeping flags kept beside each relation. Related references are written only while the
' entity is not marked for deletion, but the flags are written in every case. After adding its own
' values, the method passes the same SerializationInfo to the base class so inherited state lands
' in the same store, and whatever rebuilds the entity must read back these exact key strings.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase



#Region "Custom Property Hashtable Setup"
		''' <summary> Adds the related collections, entities and fetch flags of this entity to the serialization data.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' _entity and _collection are scratch slots reused by every block below. Typing them
			' as IEntity and IEntityCollection lets one AddValue call store any related member as
			' an object reference, with no separate variable per relation.
			Dim _entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
			' Both slots start as Nothing, which is also the value written for a relation whenever
			' the entity is marked for deletion.
			Dim _collection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection = Nothing

            ' Each block resets its slot before the check, so the value written depends only on
            ' this block's own test. That keeps blocks self-contained: they can be added, removed
            ' or reordered without one inheriting another relation's collection.
            _collection = Nothing
            ' A deleted entity keeps its fetch flags but drops its related data from the stream.
            ' For example, with MarkedForDeletion True, "_assetPurchase" is stored as Nothing,
            ' while "_alwaysFetchAssetPurchase" and "_alreadyFetchedAssetPurchase" still carry
            ' their current Boolean values. A reader can therefore see an already-fetched flag of
            ' True next to a Nothing collection.
            If Not Me.MarkedForDeletion Then
                ' Storing the reference means the formatter serializes the whole collection, with
                ' the entities it holds, as part of this entity's object graph.
                _collection = _assetPurchase
            End If
            ' The key is the field name as a string. SerializationInfo throws
            ' SerializationException when the same name is added twice, so every key in this
            ' method, and in the base class call at the end, must be distinct.
            info.AddValue("_assetPurchase", _collection)
            ' The always-fetch flag goes through the Boolean overload of AddValue and is written
            ' for every relation, whatever the deletion check decided.
            info.AddValue("_alwaysFetchAssetPurchase", _alwaysFetchAssetPurchase)
            ' The already-fetched flag travels with the collection so the stored record of whether
            ' the relation was loaded sits beside the data itself. When the collection was
            ' withheld because of deletion, the flag and the stored Nothing can disagree as shown
            ' above.
            info.AddValue("_alreadyFetchedAssetPurchase", _alreadyFetchedAssetPurchase)

            ' The same reset, check and store pattern repeats for each remaining collection, with
            ' only the field and key names changing. Adding a relation means adding all three keys
            ' together, each unique.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _assetWaste
            End If
            info.AddValue("_assetWaste", _collection)
            info.AddValue("_alwaysFetchAssetWaste", _alwaysFetchAssetWaste)
            info.AddValue("_alreadyFetchedAssetWaste", _alreadyFetchedAssetWaste)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerAssetSale
            End If
            info.AddValue("_customerAssetSale", _collection)
            info.AddValue("_alwaysFetchCustomerAssetSale", _alwaysFetchCustomerAssetSale)
            info.AddValue("_alreadyFetchedCustomerAssetSale", _alreadyFetchedCustomerAssetSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerDeliveryNote
            End If
            info.AddValue("_customerDeliveryNote", _collection)
            info.AddValue("_alwaysFetchCustomerDeliveryNote", _alwaysFetchCustomerDeliveryNote)
            info.AddValue("_alreadyFetchedCustomerDeliveryNote", _alreadyFetchedCustomerDeliveryNote)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerQuotation
            End If
            info.AddValue("_customerQuotation", _collection)
            info.AddValue("_alwaysFetchCustomerQuotation", _alwaysFetchCustomerQuotation)
            info.AddValue("_alreadyFetchedCustomerQuotation", _alreadyFetchedCustomerQuotation)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerReturn
            End If
            info.AddValue("_customerReturn", _collection)
            info.AddValue("_alwaysFetchCustomerReturn", _alwaysFetchCustomerReturn)
            info.AddValue("_alreadyFetchedCustomerReturn", _alreadyFetchedCustomerReturn)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerSale
            End If
            info.AddValue("_customerSale", _collection)
            info.AddValue("_alwaysFetchCustomerSale", _alwaysFetchCustomerSale)
            info.AddValue("_alreadyFetchedCustomerSale", _alreadyFetchedCustomerSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _inventoryStock
            End If
            info.AddValue("_inventoryStock", _collection)
            info.AddValue("_alwaysFetchInventoryStock", _alwaysFetchInventoryStock)
            info.AddValue("_alreadyFetchedInventoryStock", _alreadyFetchedInventoryStock)

            ' _pos is handled like the other collections. Its key text and field name are kept
            ' identical, as elsewhere, so renaming the field should change the string here and in
            ' whatever reads it.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _pos
            End If
            info.AddValue("_pos", _collection)
            info.AddValue("_alwaysFetchPos", _alwaysFetchPos)
            info.AddValue("_alreadyFetchedPos", _alreadyFetchedPos)

            ' _purchase, _purchaseOrder and _purchaseReturn are separate fields with separate
            ' keys. The shared prefix in their names does not group them in the stream.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _purchase
            End If
            info.AddValue("_purchase", _collection)
            info.AddValue("_alwaysFetchPurchase", _alwaysFetchPurchase)
            info.AddValue("_alreadyFetchedPurchase", _alreadyFetchedPurchase)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _purchaseOrder
            End If
            info.AddValue("_purchaseOrder", _collection)
            info.AddValue("_alwaysFetchPurchaseOrder", _alwaysFetchPurchaseOrder)
            info.AddValue("_alreadyFetchedPurchaseOrder", _alreadyFetchedPurchaseOrder)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _purchaseReturn
            End If
            info.AddValue("_purchaseReturn", _collection)
            info.AddValue("_alwaysFetchPurchaseReturn", _alwaysFetchPurchaseReturn)
            info.AddValue("_alreadyFetchedPurchaseReturn", _alreadyFetchedPurchaseReturn)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _stockAdjustment
            End If
            info.AddValue("_stockAdjustment", _collection)
            info.AddValue("_alwaysFetchStockAdjustment", _alwaysFetchStockAdjustment)
            info.AddValue("_alreadyFetchedStockAdjustment", _alreadyFetchedStockAdjustment)

            ' The To and From transfer collections are distinct fields stored under distinct keys.
            ' Swapping the key strings would hand each collection to a reader under the other
            ' direction's name.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _stockTransferWarehouseTo
            End If
            info.AddValue("_stockTransferWarehouseTo", _collection)
            info.AddValue("_alwaysFetchStockTransferWarehouseTo", _alwaysFetchStockTransferWarehouseTo)
            info.AddValue("_alreadyFetchedStockTransferWarehouseTo", _alreadyFetchedStockTransferWarehouseTo)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _stockTransferWarehouseFrom
            End If
            info.AddValue("_stockTransferWarehouseFrom", _collection)
            info.AddValue("_alwaysFetchStockTransferWarehouseFrom", _alwaysFetchStockTransferWarehouseFrom)
            info.AddValue("_alreadyFetchedStockTransferWarehouseFrom", _alreadyFetchedStockTransferWarehouseFrom)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _stockWaste
            End If
            info.AddValue("_stockWaste", _collection)
            info.AddValue("_alwaysFetchStockWaste", _alwaysFetchStockWaste)
            info.AddValue("_alreadyFetchedStockWaste", _alreadyFetchedStockWaste)

            ' The collections from here up to the entity section carry Via in their names and
            ' follow the identical pattern. Nothing in this method treats them differently from
            ' the direct collections above, so each is written or withheld under the same rule.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _cashAccountCollectionViaCustomerAssetSale
            End If
            info.AddValue("_cashAccountCollectionViaCustomerAssetSale", _collection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerAssetSale", _alwaysFetchCashAccountCollectionViaCustomerAssetSale)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale", _alreadyFetchedCashAccountCollectionViaCustomerAssetSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _cashAccountCollectionViaCustomerSale
            End If
            info.AddValue("_cashAccountCollectionViaCustomerSale", _collection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerSale", _alwaysFetchCashAccountCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerSale", _alreadyFetchedCashAccountCollectionViaCustomerSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _currencyCollectionViaPurchase
            End If
            info.AddValue("_currencyCollectionViaPurchase", _collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaPurchase", _alwaysFetchCurrencyCollectionViaPurchase)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaPurchase", _alreadyFetchedCurrencyCollectionViaPurchase)

            ' Each currency collection has its own key, so a Nothing written for one says nothing
            ' about the others beyond the shared deletion check.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _currencyCollectionViaAssetPurchase
            End If
            info.AddValue("_currencyCollectionViaAssetPurchase", _collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaAssetPurchase", _alwaysFetchCurrencyCollectionViaAssetPurchase)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaAssetPurchase", _alreadyFetchedCurrencyCollectionViaAssetPurchase)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _currencyCollectionViaPurchaseReturn
            End If
            info.AddValue("_currencyCollectionViaPurchaseReturn", _collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaPurchaseReturn", _alwaysFetchCurrencyCollectionViaPurchaseReturn)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaPurchaseReturn", _alreadyFetchedCurrencyCollectionViaPurchaseReturn)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _currencyCollectionViaPurchaseOrder
            End If
            info.AddValue("_currencyCollectionViaPurchaseOrder", _collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaPurchaseOrder", _alwaysFetchCurrencyCollectionViaPurchaseOrder)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaPurchaseOrder", _alreadyFetchedCurrencyCollectionViaPurchaseOrder)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaCustomerSale
            End If
            info.AddValue("_customerCollectionViaCustomerSale", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerSale", _alwaysFetchCustomerCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerSale", _alreadyFetchedCustomerCollectionViaCustomerSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaCustomerAssetSale
            End If
            info.AddValue("_customerCollectionViaCustomerAssetSale", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerAssetSale", _alwaysFetchCustomerCollectionViaCustomerAssetSale)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerAssetSale", _alreadyFetchedCustomerCollectionViaCustomerAssetSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaPos
            End If
            info.AddValue("_customerCollectionViaPos", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaPos", _alwaysFetchCustomerCollectionViaPos)
            info.AddValue("_alreadyFetchedCustomerCollectionViaPos", _alreadyFetchedCustomerCollectionViaPos)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaCustomerDeliveryNote
            End If
            info.AddValue("_customerCollectionViaCustomerDeliveryNote", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerDeliveryNote", _alwaysFetchCustomerCollectionViaCustomerDeliveryNote)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote", _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaCustomerQuotation
            End If
            info.AddValue("_customerCollectionViaCustomerQuotation", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerQuotation", _alwaysFetchCustomerCollectionViaCustomerQuotation)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerQuotation", _alreadyFetchedCustomerCollectionViaCustomerQuotation)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _customerCollectionViaCustomerReturn
            End If
            info.AddValue("_customerCollectionViaCustomerReturn", _collection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReturn", _alwaysFetchCustomerCollectionViaCustomerReturn)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReturn", _alreadyFetchedCustomerCollectionViaCustomerReturn)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _employeeCollectionViaCustomerAssetSale
            End If
            info.AddValue("_employeeCollectionViaCustomerAssetSale", _collection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerAssetSale", _alwaysFetchEmployeeCollectionViaCustomerAssetSale)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale", _alreadyFetchedEmployeeCollectionViaCustomerAssetSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _employeeCollectionViaCustomerSale
            End If
            info.AddValue("_employeeCollectionViaCustomerSale", _collection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerSale", _alwaysFetchEmployeeCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerSale", _alreadyFetchedEmployeeCollectionViaCustomerSale)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _employeeCollectionViaCustomerQuotation
            End If
            info.AddValue("_employeeCollectionViaCustomerQuotation", _collection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerQuotation", _alwaysFetchEmployeeCollectionViaCustomerQuotation)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerQuotation", _alreadyFetchedEmployeeCollectionViaCustomerQuotation)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _inventoryItemCollectionViaInventoryStock
            End If
            info.AddValue("_inventoryItemCollectionViaInventoryStock", _collection)
            info.AddValue("_alwaysFetchInventoryItemCollectionViaInventoryStock", _alwaysFetchInventoryItemCollectionViaInventoryStock)
            info.AddValue("_alreadyFetchedInventoryItemCollectionViaInventoryStock", _alreadyFetchedInventoryItemCollectionViaInventoryStock)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _vendorCollectionViaAssetPurchase
            End If
            info.AddValue("_vendorCollectionViaAssetPurchase", _collection)
            info.AddValue("_alwaysFetchVendorCollectionViaAssetPurchase", _alwaysFetchVendorCollectionViaAssetPurchase)
            info.AddValue("_alreadyFetchedVendorCollectionViaAssetPurchase", _alreadyFetchedVendorCollectionViaAssetPurchase)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _vendorCollectionViaPurchaseReturn
            End If
            info.AddValue("_vendorCollectionViaPurchaseReturn", _collection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseReturn", _alwaysFetchVendorCollectionViaPurchaseReturn)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseReturn", _alreadyFetchedVendorCollectionViaPurchaseReturn)

            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _vendorCollectionViaPurchase
            End If
            info.AddValue("_vendorCollectionViaPurchase", _collection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchase", _alwaysFetchVendorCollectionViaPurchase)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchase", _alreadyFetchedVendorCollectionViaPurchase)

            ' This is the last collection block; after it the _collection slot is no longer used.
            _collection = Nothing
            If Not Me.MarkedForDeletion Then
                _collection = _vendorCollectionViaPurchaseOrder
            End If
            info.AddValue("_vendorCollectionViaPurchaseOrder", _collection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseOrder", _alwaysFetchVendorCollectionViaPurchaseOrder)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseOrder", _alreadyFetchedVendorCollectionViaPurchaseOrder)

            ' Single related entities use the _entity slot and the same deletion check. Each also
            ' writes a ReturnsNewIfNotFound flag, making four keys per relation instead of three.
            _entity = Nothing
            If Not Me.MarkedForDeletion Then
                _entity = _accountSalesIncome
            End If
            info.AddValue("_accountSalesIncome", _entity)
            ' Like the fetch flags, this flag is written unconditionally, so it is present in the
            ' stream even when the related entity itself was withheld as Nothing.
            info.AddValue("_accountSalesIncomeReturnsNewIfNotFound", _accountSalesIncomeReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccountSalesIncome", _alwaysFetchAccountSalesIncome)
            info.AddValue("_alreadyFetchedAccountSalesIncome", _alreadyFetchedAccountSalesIncome)

            _entity = Nothing
            If Not Me.MarkedForDeletion Then
                _entity = _account
            End If
            ' The key "_account" is a separate entry from the longer "_accountSalesIncome",
            ' "_accountCostOfSales" and "_accountInventoryAssets" keys. Only exact string matches
            ' collide in SerializationInfo.
            info.AddValue("_account", _entity)
            info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
            info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)

            _entity = Nothing
            If Not Me.MarkedForDeletion Then
                _entity = _accountCostOfSales
            End If
            info.AddValue("_accountCostOfSales", _entity)
            info.AddValue("_accountCostOfSalesReturnsNewIfNotFound", _accountCostOfSalesReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccountCostOfSales", _alwaysFetchAccountCostOfSales)
            info.AddValue("_alreadyFetchedAccountCostOfSales", _alreadyFetchedAccountCostOfSales)

            ' Values are read back from SerializationInfo by name, not by position, so these
            ' blocks may be rearranged as long as each key stays unique.
            _entity = Nothing
            If Not Me.MarkedForDeletion Then
                _entity = _accountInventoryAssets
            End If
            info.AddValue("_accountInventoryAssets", _entity)
            info.AddValue("_accountInventoryAssetsReturnsNewIfNotFound", _accountInventoryAssetsReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccountInventoryAssets", _alwaysFetchAccountInventoryAssets)
            info.AddValue("_alreadyFetchedAccountInventoryAssets", _alreadyFetchedAccountInventoryAssets)


			' The base call comes after the local values and writes into the same
			' SerializationInfo, so any key it adds must not match one used above or AddValue
			' throws. Leaving the call out would drop inherited state from the stream.
			MyBase.GetObjectData(info, context)

		End Sub
#End Region

	End Class
End Namespace
