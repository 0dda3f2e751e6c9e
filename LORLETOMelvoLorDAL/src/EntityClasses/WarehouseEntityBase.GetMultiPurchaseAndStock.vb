' Lazily loads and caches the collections tied to this warehouse: purchases, purchase orders,
' purchase returns, stock adjustments, stock transfers in each direction, stock waste, and the
' cash accounts and currencies reached through sales and purchases. Each collection lives in a
' private field of the entity. A GetMulti method queries it the first time, again when forced or
' flagged always-fetch, and otherwise returns the cached instance. Short overloads feed one
' overridable worker per relation, and SetCollectionParameters methods store a sort and a row
' limit on the same field for the next fetch. One-to-many relations filter with GetMultiManyToOne;
' many-to-many ones build a warehouse-id predicate plus a join path.
Imports System
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports Microsoft.VisualBasic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
    Partial Public MustInherit Class WarehouseEntityBase
        Inherits CommonEntityBase

        ''' <summary>
        ''' Worker that every purchase overload ends in. For example, on a first call with
        ''' forceFetch False, _alreadyFetchedPurchase is False, so the test passes, rows load and
        ''' the flag is set. On a second call with forceFetch False and _alwaysFetchPurchase False,
        ''' the test reads Not True Or False Or False = False, so the cached collection comes back
        ''' with no query. While the entity is serializing, deserializing or in a designer, the
        ''' fetch is skipped and the collection is returned as it stands, which may be empty.
        ''' </summary>
        Public Overridable Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.PurchaseCollection
            If (Not _alreadyFetchedPurchase Or forceFetch Or _alwaysFetchPurchase) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                ' Enlisting the collection makes its query share the entity's transaction. The
                ' ParticipatesInTransaction check keeps it from being added twice when
                ' GetMultiPurchase is called repeatedly inside one transaction.
                If Me.ParticipatesInTransaction AndAlso Not _purchase.ParticipatesInTransaction Then Me.Transaction.Add(_purchase)
                ' With forceFetch False the collection is not cleared, so fetched rows are added
                ' to what it already holds. A forced fetch clears it first and reloads it from
                ' scratch.
                _purchase.SuppressClearInGetMulti = Not forceFetch
                ' A Nothing factory leaves the collection's current factory in place rather than
                ' clearing it.
                If entityFactoryToUse IsNot Nothing Then
                    _purchase.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Each argument slot stands for one many-to-one relation of the purchase entity.
                ' Putting Me in the third slot limits rows to purchases of this warehouse, and the
                ' Nothing slots put no condition on the other relations. Filter, when not Nothing,
                ' narrows the rows further.
                _purchase.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
                ' Reset after the query so that later direct GetMulti calls on the same shared
                ' collection clear it as usual.
                _purchase.SuppressClearInGetMulti = False
                ' From here on only forceFetch or _alwaysFetchPurchase trigger another query for
                ' this entity.
                _alreadyFetchedPurchase = True
            End If
            Return _purchase
        End Function


        ''' <summary>
        ''' Only stores the values on the collection. Nothing is fetched until the next
        ''' GetMultiPurchase call that passes its fetch test, and the settings stay in effect for
        ''' every later fetch until replaced.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersPurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _purchase.SortClauses = sortClauses
            _purchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Passes the collection's own factory and no filter, so the worker changes neither of
        ''' them.
        ''' </summary>
        Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean) As CollectionClasses.PurchaseOrderCollection
            Return GetMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory here behaves like the one-argument form, because the worker ignores
        ''' it.
        ''' </summary>
        Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.PurchaseOrderCollection
            Return GetMultiPurchaseOrder(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Reusing the collection's current factory means only the filter differs from the
        ''' one-argument form.
        ''' </summary>
        Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.PurchaseOrderCollection
            Return GetMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Same caching test as purchases, but driven by the purchase-order flags, so each relation
        ''' is cached on its own.
        ''' </summary>
        Public Overridable Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.PurchaseOrderCollection
            If (Not _alreadyFetchedPurchaseOrder Or forceFetch Or _alwaysFetchPurchaseOrder) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _purchaseOrder.ParticipatesInTransaction Then Me.Transaction.Add(_purchaseOrder)
                ' Same merge-or-clear rule as for purchases: only a forced fetch empties the
                ' collection before loading.
                _purchaseOrder.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _purchaseOrder.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The purchase-order entity has the same three-relation layout, with this
                ' warehouse in the third slot.
                _purchaseOrder.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
                _purchaseOrder.SuppressClearInGetMulti = False
                _alreadyFetchedPurchaseOrder = True
            End If
            Return _purchaseOrder
        End Function


        ''' <summary>
        ''' Stored for the next qualifying GetMultiPurchaseOrder fetch; calling this method alone
        ''' runs no query.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersPurchaseOrder(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _purchaseOrder.SortClauses = sortClauses
            _purchaseOrder.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Delegates with the current factory and no filter.
        ''' </summary>
        Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean) As CollectionClasses.PurchaseReturnCollection
            Return GetMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.PurchaseReturnCollection
            Return GetMultiPurchaseReturn(forceFetch, entityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.PurchaseReturnCollection
            Return GetMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Purchase-return worker. It follows the same sequence as the other workers: enlist in the
        ''' transaction, set the clear rule, apply the factory, query, reset and mark as fetched.
        ''' </summary>
        Public Overridable Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.PurchaseReturnCollection
            If (Not _alreadyFetchedPurchaseReturn Or forceFetch Or _alwaysFetchPurchaseReturn) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _purchaseReturn.ParticipatesInTransaction Then Me.Transaction.Add(_purchaseReturn)
                _purchaseReturn.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _purchaseReturn.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Again the third of three relation slots carries this warehouse.
                _purchaseReturn.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
                _purchaseReturn.SuppressClearInGetMulti = False
                ' Setting the flag after the query means an exception during the query leaves it
                ' False, so the next call tries again.
                _alreadyFetchedPurchaseReturn = True
            End If
            Return _purchaseReturn
        End Function


        ''' <summary>
        ''' These sort and limit values apply only to the purchase-return collection and persist
        ''' across fetches.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersPurchaseReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _purchaseReturn.SortClauses = sortClauses
            _purchaseReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        Public Function GetMultiStockAdjustment(ByVal forceFetch As Boolean) As CollectionClasses.StockAdjustmentCollection
            Return GetMultiStockAdjustment(forceFetch, _stockAdjustment.EntityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockAdjustment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.StockAdjustmentCollection
            Return GetMultiStockAdjustment(forceFetch, entityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockAdjustment(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.StockAdjustmentCollection
            Return GetMultiStockAdjustment(forceFetch, _stockAdjustment.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Stock-adjustment worker. Its caching and transaction handling match the purchase worker.
        ''' </summary>
        Public Overridable Function GetMultiStockAdjustment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.StockAdjustmentCollection
            If (Not _alreadyFetchedStockAdjustment Or forceFetch Or _alwaysFetchStockAdjustment) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockAdjustment.ParticipatesInTransaction Then Me.Transaction.Add(_stockAdjustment)
                _stockAdjustment.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _stockAdjustment.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The stock-adjustment entity has a single relation slot here, so Me comes first
                ' and only the filter follows it.
                _stockAdjustment.GetMultiManyToOne(Me, Filter)
                _stockAdjustment.SuppressClearInGetMulti = False
                _alreadyFetchedStockAdjustment = True
            End If
            Return _stockAdjustment
        End Function


        ''' <summary>
        ''' Takes effect at the next stock-adjustment fetch that passes the caching test.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersStockAdjustment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _stockAdjustment.SortClauses = sortClauses
            _stockAdjustment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Transfers that list this warehouse as their destination. They are kept apart from the
        ''' source-side collection, although both share the StockTransferCollection type.
        ''' </summary>
        Public Function GetMultiStockTransferWarehouseTo(ByVal forceFetch As Boolean) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseTo(forceFetch, _stockTransferWarehouseTo.EntityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockTransferWarehouseTo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseTo(forceFetch, entityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockTransferWarehouseTo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseTo(forceFetch, _stockTransferWarehouseTo.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' The destination-side worker has its own cached field and flags. Forcing it does not
        ''' refresh the source-side collection.
        ''' </summary>
        Public Overridable Function GetMultiStockTransferWarehouseTo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.StockTransferCollection
            If (Not _alreadyFetchedStockTransferWarehouseTo Or forceFetch Or _alwaysFetchStockTransferWarehouseTo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockTransferWarehouseTo.ParticipatesInTransaction Then Me.Transaction.Add(_stockTransferWarehouseTo)
                _stockTransferWarehouseTo.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _stockTransferWarehouseTo.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Stock transfers relate to warehouses through two slots. Me in the first slot
                ' selects transfers whose destination is this warehouse, and the Nothing leaves
                ' the source unconstrained.
                _stockTransferWarehouseTo.GetMultiManyToOne(Me, Nothing, Filter)
                _stockTransferWarehouseTo.SuppressClearInGetMulti = False
                _alreadyFetchedStockTransferWarehouseTo = True
            End If
            Return _stockTransferWarehouseTo
        End Function


        ''' <summary>
        ''' Affects only the destination-side transfer collection.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersStockTransferWarehouseTo(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _stockTransferWarehouseTo.SortClauses = sortClauses
            _stockTransferWarehouseTo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Transfers that list this warehouse as their source.
        ''' </summary>
        Public Function GetMultiStockTransferWarehouseFrom(ByVal forceFetch As Boolean) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseFrom(forceFetch, _stockTransferWarehouseFrom.EntityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockTransferWarehouseFrom(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseFrom(forceFetch, entityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockTransferWarehouseFrom(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferWarehouseFrom(forceFetch, _stockTransferWarehouseFrom.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' The source-side worker mirrors the destination one, using separate flags and a separate
        ''' field.
        ''' </summary>
        Public Overridable Function GetMultiStockTransferWarehouseFrom(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.StockTransferCollection
            If (Not _alreadyFetchedStockTransferWarehouseFrom Or forceFetch Or _alwaysFetchStockTransferWarehouseFrom) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockTransferWarehouseFrom.ParticipatesInTransaction Then Me.Transaction.Add(_stockTransferWarehouseFrom)
                _stockTransferWarehouseFrom.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _stockTransferWarehouseFrom.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Me in the second slot picks the source relation, so a transfer from this
                ' warehouse to itself would appear in both transfer collections.
                _stockTransferWarehouseFrom.GetMultiManyToOne(Nothing, Me, Filter)
                _stockTransferWarehouseFrom.SuppressClearInGetMulti = False
                _alreadyFetchedStockTransferWarehouseFrom = True
            End If
            Return _stockTransferWarehouseFrom
        End Function


        ''' <summary>
        ''' Affects only the source-side transfer collection.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersStockTransferWarehouseFrom(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _stockTransferWarehouseFrom.SortClauses = sortClauses
            _stockTransferWarehouseFrom.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Delegates with the collection's current factory and no filter.
        ''' </summary>
        Public Function GetMultiStockWaste(ByVal forceFetch As Boolean) As CollectionClasses.StockWasteCollection
            Return GetMultiStockWaste(forceFetch, _stockWaste.EntityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockWaste(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CollectionClasses.StockWasteCollection
            Return GetMultiStockWaste(forceFetch, entityFactoryToUse, Nothing)
        End Function

        Public Function GetMultiStockWaste(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CollectionClasses.StockWasteCollection
            Return GetMultiStockWaste(forceFetch, _stockWaste.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' The stock-waste worker follows the same caching rule: fetch once, then again only when
        ''' forced or flagged always-fetch.
        ''' </summary>
        Public Overridable Function GetMultiStockWaste(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CollectionClasses.StockWasteCollection
            If (Not _alreadyFetchedStockWaste Or forceFetch Or _alwaysFetchStockWaste) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockWaste.ParticipatesInTransaction Then Me.Transaction.Add(_stockWaste)
                _stockWaste.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _stockWaste.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Stock waste has the same single-slot layout as stock adjustments.
                _stockWaste.GetMultiManyToOne(Me, Filter)
                _stockWaste.SuppressClearInGetMulti = False
                _alreadyFetchedStockWaste = True
            End If
            Return _stockWaste
        End Function


        ''' <summary>
        ''' Stored for the next stock-waste fetch that passes the caching test.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersStockWaste(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _stockWaste.SortClauses = sortClauses
            _stockWaste.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Many-to-many relations take no filter parameter, because the worker builds its own
        ''' predicate.
        ''' </summary>
        Public Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As CashAccountCollection
            Return GetMultiCashAccountCollectionViaCustomerAssetSale(forceFetch, _cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Cash accounts are reached through customer asset sales rather than through a direct
        ''' foreign key, so a predicate and a join path replace GetMultiManyToOne.
        ''' </summary>
        Public Overridable Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
            If (Not _alreadyFetchedCashAccountCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerAssetSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerAssetSale.ParticipatesInTransaction Then Me.Transaction.Add(_cashAccountCollectionViaCustomerAssetSale)
                ' The predicate is rebuilt on every fetch and picks up the current StrWarehouseId.
                ' If the key changes after a fetch, only a forced or always-fetch call sees the
                ' new value.
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The object alias marks which warehouse in the join path the comparison applies
                ' to. It has to match the alias that the relations from GetRelationsForField give
                ' the warehouse.
                filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, StrWarehouseId, "WarehouseEntity__"))

                _cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' GetRelationsForField supplies the joins from cash account through customer asset
                ' sale to warehouse, and the warehouse-id predicate then keeps only rows linked to
                ' this entity.
                _cashAccountCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"))
                _cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
                ' The flag is set only after the query returns, so a failed query leaves the
                ' collection eligible for the next call.
                _alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
            End If
            Return _cashAccountCollectionViaCustomerAssetSale
        End Function


        ''' <summary>
        ''' A limit set here caps the number of cash accounts returned by the joined query on the
        ''' next fetch.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _cashAccountCollectionViaCustomerAssetSale.SortClauses = sortClauses
            _cashAccountCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Delegates with the collection's current factory.
        ''' </summary>
        Public Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean) As CashAccountCollection
            Return GetMultiCashAccountCollectionViaCustomerSale(forceFetch, _cashAccountCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Same join-based fetch as the asset-sale version, but the path goes through customer
        ''' sales and the result is cached in its own field.
        ''' </summary>
        Public Overridable Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
            If (Not _alreadyFetchedCashAccountCollectionViaCustomerSale Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerSale.ParticipatesInTransaction Then Me.Transaction.Add(_cashAccountCollectionViaCustomerSale)
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The same alias convention applies: the comparison targets the warehouse end of
                ' the join path.
                filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, StrWarehouseId, "WarehouseEntity__"))

                _cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _cashAccountCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation name passed here has to match this collection, or the joins would
                ' route through a different link table.
                _cashAccountCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerSale"))
                _cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti = False
                _alreadyFetchedCashAccountCollectionViaCustomerSale = True
            End If
            Return _cashAccountCollectionViaCustomerSale
        End Function


        ''' <summary>
        ''' Affects only the cash accounts reached through customer sales.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _cashAccountCollectionViaCustomerSale.SortClauses = sortClauses
            _cashAccountCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Delegates with the collection's current factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaPurchase(ByVal forceFetch As Boolean) As CurrencyCollection
            Return GetMultiCurrencyCollectionViaPurchase(forceFetch, _currencyCollectionViaPurchase.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Currencies reached through this warehouse's purchases, loaded with a warehouse-id
        ''' predicate across the purchase join.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            If (Not _alreadyFetchedCurrencyCollectionViaPurchase Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchase) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchase.ParticipatesInTransaction Then Me.Transaction.Add(_currencyCollectionViaPurchase)
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, StrWarehouseId, "WarehouseEntity__"))

                ' Without a forced fetch, repeated fetches add rows to what the collection already
                ' holds instead of replacing it.
                _currencyCollectionViaPurchase.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _currencyCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The join path runs from currency through purchase to warehouse.
                _currencyCollectionViaPurchase.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchase"))
                _currencyCollectionViaPurchase.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaPurchase = True
            End If
            Return _currencyCollectionViaPurchase
        End Function


        ''' <summary>
        ''' Stored for the next qualifying currency-via-purchase fetch.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _currencyCollectionViaPurchase.SortClauses = sortClauses
            _currencyCollectionViaPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        Public Function GetMultiCurrencyCollectionViaAssetPurchase(ByVal forceFetch As Boolean) As CurrencyCollection
            Return GetMultiCurrencyCollectionViaAssetPurchase(forceFetch, _currencyCollectionViaAssetPurchase.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Same pattern as the previous worker, but the join goes through asset purchases into a
        ''' separate cached collection.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            If (Not _alreadyFetchedCurrencyCollectionViaAssetPurchase Or forceFetch Or _alwaysFetchCurrencyCollectionViaAssetPurchase) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaAssetPurchase.ParticipatesInTransaction Then Me.Transaction.Add(_currencyCollectionViaAssetPurchase)
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, StrWarehouseId, "WarehouseEntity__"))

                _currencyCollectionViaAssetPurchase.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _currencyCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The asset-purchase join path differs from the plain purchase one, so the two
                ' currency collections can hold different rows.
                _currencyCollectionViaAssetPurchase.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaAssetPurchase"))
                _currencyCollectionViaAssetPurchase.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaAssetPurchase = True
            End If
            Return _currencyCollectionViaAssetPurchase
        End Function


        ''' <summary>
        ''' Affects only the currencies reached through asset purchases.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _currencyCollectionViaAssetPurchase.SortClauses = sortClauses
            _currencyCollectionViaAssetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Passes the collection's current factory, so the fetch keeps whatever factory that
        ''' collection already uses.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaPurchaseReturn(ByVal forceFetch As Boolean) As CurrencyCollection
            Return GetMultiCurrencyCollectionViaPurchaseReturn(forceFetch, _currencyCollectionViaPurchaseReturn.EntityFactoryToUse)
        End Function

    End Class
End Namespace
