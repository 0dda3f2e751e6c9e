' Loads, on demand, the currencies, customers and employees linked to one warehouse through an
' intermediate record such as a purchase return, purchase order, sale, asset sale, point of sale
' entry, delivery note, quotation or return. Each relation has a fetch method that checks an
' already-fetched flag, an always-fetch flag and a force argument, then filters on this
' warehouse's StrWarehouseId and has its own collection field load itself through the relations
' that GetRelationsForField gives for that relation's name. Most relations also have a
' one-argument overload, which passes in the collection's current entity factory, and a
' SetCollectionParameters method that stores sorting and a row limit on the same field. Those
' settings only take effect on the next fetch that actually runs. The collection fields and their
' flags are state shared with the rest of the partial class.
Namespace EntityClasses
    Partial Public MustInherit Class WarehouseEntityBase
        Inherits CommonEntityBase

        ''' <summary>
        ''' Fetches, at most once unless forced or always-fetch is set, the currencies reached from
        ''' this warehouse through purchase returns, and returns the cached collection field itself.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            ' Because Not binds tighter than Or, this reads (not yet fetched) or forced or
            ' always-fetch. For example, already fetched True, force False and always False skips
            ' the query and returns the old contents. If force is True, it runs again. During
            ' serialization, deserialization or design mode it never queries, even when forced.
            If ((Not _alreadyFetchedCurrencyCollectionViaPurchaseReturn Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseReturn) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                ' When this entity is in a transaction, the collection joins the same transaction
                ' first, so its query runs inside it. The ParticipatesInTransaction check stops it
                ' from being added twice on repeated fetches.
                If (Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseReturn.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_currencyCollectionViaPurchaseReturn)
                End If
                ' A new predicate is built on every fetch, so it always uses the StrWarehouseId
                ' value current at call time rather than one captured earlier.
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                ' The comparison is on the warehouse's own key under the alias WarehouseEntity__.
                ' The relations passed to GetMulti below must join the currency rows back to that
                ' aliased warehouse for this filter to restrict anything.
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' On a normal first load, clearing is suppressed, so entities already in the
                ' collection are kept and the fetched ones are added. A forced fetch sets this to
                ' False, so the collection is cleared and holds only fresh rows.
                _currencyCollectionViaPurchaseReturn.SuppressClearInGetMulti = Not forceFetch
                ' A Nothing factory leaves whatever factory the collection already has. Only a
                ' non-null one replaces it, and that replacement stays on the field for later
                ' fetches.
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Runs the query with the filter, the stored sort and limit, and the join path
                ' registered for this relation name. If it throws, the two lines after it do not
                ' run, so the fetched flag stays unset and the next call tries again.
                _currencyCollectionViaPurchaseReturn.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseReturn"))
                ' Switched back so that any later direct GetMulti on this shared collection clears
                ' as usual, instead of inheriting this call's setting.
                _currencyCollectionViaPurchaseReturn.SuppressClearInGetMulti = False
                ' Set only after a successful load. This is what makes the next unforced call skip
                ' the database.
                _alreadyFetchedCurrencyCollectionViaPurchaseReturn = True
            End If
            ' The same object is returned on every call, so a later forced fetch changes the
            ' contents seen by any caller still holding an earlier result.
            Return _currencyCollectionViaPurchaseReturn
        End Function

        ''' <summary>
        ''' Stores ordering and a row cap on the purchase-return currency collection. These are read
        ''' by the next GetMulti that actually runs, so calling this after an unforced fetch has no
        ''' effect until a forced or always-fetch call.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _currencyCollectionViaPurchaseReturn.SortClauses = sortClauses
            _currencyCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        Public Function GetMultiCurrencyCollectionViaPurchaseOrder(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaPurchaseOrder(forceFetch, _currencyCollectionViaPurchaseOrder.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Same guarded lazy load as the purchase-return variant, for currencies reached through
        ''' purchase orders. It uses its own flags, so fetching one currency path does not mark the
        ''' other as fetched.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            ' The guard is independent per relation. Forcing here refreshes only the
            ' purchase-order currencies.
            If ((Not _alreadyFetchedCurrencyCollectionViaPurchaseOrder Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseOrder) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseOrder.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_currencyCollectionViaPurchaseOrder)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' With forceFetch False on a first load, items already present are kept. With
                ' True, the collection is emptied before loading.
                _currencyCollectionViaPurchaseOrder.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation name string must match the field name that GetRelationsForField
                ' knows. Otherwise the join path handed to GetMulti will not link currencies to
                ' this warehouse.
                _currencyCollectionViaPurchaseOrder.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseOrder"))
                _currencyCollectionViaPurchaseOrder.SuppressClearInGetMulti = False
                ' The flag is set after the load, so a GetMulti failure leaves this relation
                ' unfetched for the next call.
                _alreadyFetchedCurrencyCollectionViaPurchaseOrder = True
            End If
            Return _currencyCollectionViaPurchaseOrder
        End Function

        ''' <summary>
        ''' Sorting and limit persist on the field across calls. Each later fetch of this relation
        ''' reuses them until they are set again.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _currencyCollectionViaPurchaseOrder.SortClauses = sortClauses
            _currencyCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Convenience form that keeps the collection's existing entity factory for the
        ''' customer-sale fetch.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerSale(forceFetch, _customerCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Loads the customers linked to this warehouse through customer sales, using the same
        ''' fetch guard, transaction enlistment and clear-suppression as the other relations.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            ' Serialization and design mode always short-circuit here. In those states the caller
            ' gets whatever the collection already holds, possibly empty.
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerSale Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerSale.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaCustomerSale)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                ' The filter is on the warehouse key, not on a customer field, so which customers
                ' come back depends entirely on the relation path for
                ' CustomerCollectionViaCustomerSale.
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' First unforced load keeps any customers already added to the collection. A
                ' forced one clears them first.
                _customerCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The sort and limit stored by the matching SetCollectionParameters method apply
                ' to this query.
                _customerCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerSale"))
                _customerCollectionViaCustomerSale.SuppressClearInGetMulti = False
                ' Later unforced calls return the cached customers without touching the database
                ' unless always-fetch is set.
                _alreadyFetchedCustomerCollectionViaCustomerSale = True
            End If
            Return _customerCollectionViaCustomerSale
        End Function

        ''' <summary>
        ''' Configure before the first fetch. Afterwards the values only matter once a forced or
        ''' always-fetch call reloads.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaCustomerSale.SortClauses = sortClauses
            _customerCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the current factory of the asset-sale customer collection.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerAssetSale(forceFetch, _customerCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Customers linked to this warehouse through asset sales. It has its own flags and field,
        ''' separate from the customer-sale path even though the element type is the same.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            ' Two customer relations never share a cache. Fetching customers via sales leaves this
            ' one unfetched.
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerAssetSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerAssetSale.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaCustomerAssetSale)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Same clear rule: keep existing items unless forced.
                _customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The join path for asset sales is looked up by this exact name string.
                _customerCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"))
                _customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
            End If
            Return _customerCollectionViaCustomerAssetSale
        End Function

        ''' <summary>
        ''' Affects only the asset-sale customer collection, not the other customer relations.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaCustomerAssetSale.SortClauses = sortClauses
            _customerCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the point-of-sale customer collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaPos(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaPos(forceFetch, _customerCollectionViaPos.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Customers linked to this warehouse through point of sale records, loaded once and cached
        ''' in its own field.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaPos(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            If ((Not _alreadyFetchedCustomerCollectionViaPos Or forceFetch Or _alwaysFetchCustomerCollectionViaPos) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                ' Enlisting happens before the query is built, so the fetch runs within this
                ' entity's transaction.
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaPos.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaPos)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' A forced reload replaces the contents, while an unforced first load appends to
                ' them.
                _customerCollectionViaPos.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaPos.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Relations for the point-of-sale path come from GetRelationsForField under this
                ' name.
                _customerCollectionViaPos.GetMulti(filter, GetRelationsForField("CustomerCollectionViaPos"))
                _customerCollectionViaPos.SuppressClearInGetMulti = False
                ' Cached from here on for unforced calls.
                _alreadyFetchedCustomerCollectionViaPos = True
            End If
            Return _customerCollectionViaPos
        End Function

        ''' <summary>
        ''' Sort and limit for the point-of-sale customer fetch, held on the field until changed.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaPos(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaPos.SortClauses = sortClauses
            _customerCollectionViaPos.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the delivery-note customer collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerDeliveryNote(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerDeliveryNote(forceFetch, _customerCollectionViaCustomerDeliveryNote.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Customers linked through delivery notes. It follows the same fetch-once-then-cache rules
        ''' as the other relations.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerDeliveryNote(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerDeliveryNote) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerDeliveryNote.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaCustomerDeliveryNote)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Keeps existing items on an unforced load and clears on a forced one.
                _customerCollectionViaCustomerDeliveryNote.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerDeliveryNote.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The name string selects the delivery-note join path. A mismatch here would
                ' change which customers are returned.
                _customerCollectionViaCustomerDeliveryNote.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerDeliveryNote"))
                _customerCollectionViaCustomerDeliveryNote.SuppressClearInGetMulti = False
                ' After this, only force or always-fetch leads to another query.
                _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = True
            End If
            Return _customerCollectionViaCustomerDeliveryNote
        End Function

        ''' <summary>
        ''' Stored for the next delivery-note customer fetch that actually runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerDeliveryNote(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaCustomerDeliveryNote.SortClauses = sortClauses
            _customerCollectionViaCustomerDeliveryNote.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the quotation customer collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerQuotation(forceFetch, _customerCollectionViaCustomerQuotation.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Customers linked through customer quotations, cached in their own field.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerQuotation Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerQuotation) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerQuotation.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaCustomerQuotation)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Same clear rule as the other relations.
                _customerCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Joins through quotations back to this warehouse by relation name.
                _customerCollectionViaCustomerQuotation.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerQuotation"))
                _customerCollectionViaCustomerQuotation.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerCollectionViaCustomerQuotation = True
            End If
            Return _customerCollectionViaCustomerQuotation
        End Function

        ''' <summary>
        ''' Sort and limit for quotation customers only.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaCustomerQuotation.SortClauses = sortClauses
            _customerCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the return customer collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerReturn(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerReturn(forceFetch, _customerCollectionViaCustomerReturn.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Customers linked through customer returns. It uses the same guard, transaction and
        ''' caching steps.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerReturn Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerReturn) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReturn.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_customerCollectionViaCustomerReturn)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' First unforced load keeps existing items, and a forced one clears them.
                _customerCollectionViaCustomerReturn.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerReturn.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The return join path is selected by this name.
                _customerCollectionViaCustomerReturn.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReturn"))
                _customerCollectionViaCustomerReturn.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerCollectionViaCustomerReturn = True
            End If
            Return _customerCollectionViaCustomerReturn
        End Function

        ''' <summary>
        ''' Stored on the return customer collection for its next executed fetch.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _customerCollectionViaCustomerReturn.SortClauses = sortClauses
            _customerCollectionViaCustomerReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the asset-sale employee collection's current factory.
        ''' </summary>
        Public Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Return GetMultiEmployeeCollectionViaCustomerAssetSale(forceFetch, _employeeCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Employees linked to this warehouse through customer asset sales. The filter is still on
        ''' the warehouse key, so the relation path decides which employees match.
        ''' </summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            If ((Not _alreadyFetchedEmployeeCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerAssetSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerAssetSale.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_employeeCollectionViaCustomerAssetSale)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Same keep-or-clear rule driven by forceFetch.
                _employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The join path comes from GetRelationsForField under the employee asset-sale
                ' name.
                _employeeCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"))
                _employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
            End If
            Return _employeeCollectionViaCustomerAssetSale
        End Function

        ''' <summary>
        ''' Affects only the employee asset-sale collection.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _employeeCollectionViaCustomerAssetSale.SortClauses = sortClauses
            _employeeCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the sale employee collection's current factory.
        ''' </summary>
        Public Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Return GetMultiEmployeeCollectionViaCustomerSale(forceFetch, _employeeCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Employees linked through customer sales. Its cache is separate from the customer-sale
        ''' customer collection, although both pass through sales.
        ''' </summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            If ((Not _alreadyFetchedEmployeeCollectionViaCustomerSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerSale.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_employeeCollectionViaCustomerSale)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Keeps existing items unless forced.
                _employeeCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Join path by relation name, as in the other fetches.
                _employeeCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerSale"))
                _employeeCollectionViaCustomerSale.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerSale = True
            End If
            Return _employeeCollectionViaCustomerSale
        End Function

        ''' <summary>
        ''' Stored for the next employee customer-sale fetch that runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            _employeeCollectionViaCustomerSale.SortClauses = sortClauses
            _employeeCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards with the quotation employee collection's current factory.
        ''' </summary>
        Public Function GetMultiEmployeeCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Return GetMultiEmployeeCollectionViaCustomerQuotation(forceFetch, _employeeCollectionViaCustomerQuotation.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Employees linked through customer quotations. It has the same single-load caching, and a
        ''' forced call clears and reloads.
        ''' </summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            If ((Not _alreadyFetchedEmployeeCollectionViaCustomerQuotation Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerQuotation) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode)) Then
                If (Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerQuotation.ParticipatesInTransaction) Then
                    Me.Transaction.Add(_employeeCollectionViaCustomerQuotation)
                End If
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(DAL.HelperClasses.WarehouseFields.StrWarehouseId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
                ' Unforced first loads append, forced loads replace.
                _employeeCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The quotation employee join path is looked up by this name.
                _employeeCollectionViaCustomerQuotation.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerQuotation"))
                _employeeCollectionViaCustomerQuotation.SuppressClearInGetMulti = False
                ' Marks the quotation employee path as loaded, so later unforced calls return the
                ' cached collection.
                _alreadyFetchedEmployeeCollectionViaCustomerQuotation = True
            End If
            Return _employeeCollectionViaCustomerQuotation
        End Function

    End Class
End Namespace
