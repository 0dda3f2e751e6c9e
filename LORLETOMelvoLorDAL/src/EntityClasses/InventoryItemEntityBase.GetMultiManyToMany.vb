' Loads and caches the record sets related to one inventory item, each held in its own collection
' field with its own already-fetched and always-fetch flags. The two detail sets are read by
' handing this entity to the collection's GetMultiManyToOne. The joined sets are read with a
' predicate on this item's StrProductId plus the relations that GetRelationsForField returns for
' the collection's name. Each full GetMulti overload runs the same steps in order: decide whether
' to fetch, enlist the collection in this entity's transaction, set clear suppression and the
' factory, fetch, reset suppression, then mark the set as fetched. Sort and row-limit values set
' through the SetCollectionParameters methods stay on the collection and apply only to the next
' fetch that actually runs.
Imports System
Imports System.Data.SqlTypes
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization

Imports Microsoft.VisualBasic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
    Partial Public MustInherit Class InventoryItemEntityBase
        Inherits CommonEntityBase
		
#Region "Class Property Declarations"
		''' <summary>
		''' Keeps the collection's current factory so only the filter varies, and forwards to the
		''' overridable overload, which holds all the caching rules.
		''' </summary>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As StockTransferDetailCollection
			Return GetMultiStockTransferDetail(forceFetch, _stockTransferDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Returns the stock transfer detail collection for this item, querying only when the flags
		''' below allow; otherwise it hands back whatever the collection already holds.
		''' </summary>
		Public Overridable Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As StockTransferDetailCollection
			' A fetch runs when the set was never loaded, when forceFetch is True, or when
			' always-fetch is on, but not while the entity is serializing, deserializing or in
			' design mode. Example: already fetched True, forceFetch False, always-fetch False
			' gives False Or False Or False, so no query runs and the cached collection is
			' returned. With forceFetch True the same call queries again.
			If ((Not _alreadyFetchedStockTransferDetail) Or forceFetch Or _alwaysFetchStockTransferDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Enlists the collection in this entity's transaction so the fetch runs inside it;
				' checking the collection's own flag keeps it from being added twice.
				If MyBase.ParticipatesInTransaction AndAlso (Not _stockTransferDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_stockTransferDetail)
				End If
                ' With forceFetch False the collection is not cleared before loading, so its
                ' current contents stay; with forceFetch True it is emptied and refilled from the
                ' query.
                _stockTransferDetail.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's existing factory in place.
				If (Not entityFactoryToUse Is Nothing) Then
					_stockTransferDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads detail rows that reference this item. Nothing as the second argument adds
				' no other related entity, and Filter, when given, narrows the rows further.
				_stockTransferDetail.GetMultiManyToOne(Me, Nothing, Filter)
                ' Reset so that GetMulti calls made directly on the collection later clear it as
                ' usual, whatever this call used.
                _stockTransferDetail.SuppressClearInGetMulti = False
				' Set only after the fetch returns; if GetMultiManyToOne throws, this line is
				' skipped and the next call tries again.
				_alreadyFetchedStockTransferDetail = True
			End If
			' Returns the field itself, so a caller keeping this reference sees the contents of
			' later refetches into it.
			Return _stockTransferDetail
		End Function

		''' <summary>
		''' Stores sort and row cap on the collection without querying. If the set is already
		''' loaded, they apply only after a call with forceFetch True or with always-fetch on.
		''' </summary>
		Public Overridable Sub SetCollectionParametersStockTransferDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_stockTransferDetail.SortClauses = sortClauses
			' set the max number of items to return
			_stockTransferDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shortest form: no filter and the collection's current factory, so it loads every waste
		''' detail row that references this item.
		''' </summary>
		Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean) As StockWasteDetailCollection
			Return GetMultiStockWasteDetail(forceFetch, _stockWasteDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Lets the caller swap the factory that builds loaded entities without adding a filter.
		''' </summary>
		Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As StockWasteDetailCollection
			Return GetMultiStockWasteDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Keeps the current factory and narrows the waste details with the given predicate.
		''' </summary>
		Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As StockWasteDetailCollection
			Return GetMultiStockWasteDetail(forceFetch, _stockWasteDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Mirrors the stock transfer fetch for waste detail rows. Its own pair of flags means each
		''' set is cached and forced independently.
		''' </summary>
		Public Overridable Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As StockWasteDetailCollection
			' Same gate as the transfer fetch: during deserialization the collection is returned
			' untouched even when forceFetch is True.
			If ((Not _alreadyFetchedStockWasteDetail) Or forceFetch Or _alwaysFetchStockWasteDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _stockWasteDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_stockWasteDetail)
				End If
                ' Example: with always-fetch on and forceFetch False, the query runs but the
                ' collection is not cleared first, so entities already in it are kept.
                _stockWasteDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_stockWasteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only the link to this item restricts the rows, plus Filter when it is not
				' Nothing.
				_stockWasteDetail.GetMultiManyToOne(Me, Nothing, Filter)
                _stockWasteDetail.SuppressClearInGetMulti = False
				_alreadyFetchedStockWasteDetail = True
			End If
			Return _stockWasteDetail
		End Function

		''' <summary>
		''' Same deferred behaviour as the transfer-detail parameters; nothing is queried here.
		''' </summary>
		Public Overridable Sub SetCollectionParametersStockWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_stockWasteDetail.SortClauses = sortClauses
			' set the max number of items to return
			_stockWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' This set has no caller filter overload; this form only fills in the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean) As CustomerDeliveryNoteCollection
			Return GetMultiCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(forceFetch, _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads the delivery notes reached from this item through their detail rows. This path is
		''' not a direct reference to the item, so the query needs a predicate and a relation set
		''' together.
		''' </summary>
		Public Overridable Function GetMultiCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDeliveryNoteCollection
			' Same fetch gate as the detail sets: not yet loaded, forced, or always-fetch, and
			' none of serialization, deserialization or design mode.
			If ((Not _alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail) Or forceFetch Or _alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail)
				End If
				' Built fresh on each fetch so it uses the item's StrProductId as it is at call
				' time.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Keeps rows whose joined inventory item has this item's StrProductId. The alias
				' string ties the predicate to the item side of the join and has to agree with the
				' alias used in the relations from GetRelationsForField.
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' Same clear rule as the detail sets: existing contents are kept unless the fetch
                ' is forced.
                _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The string key selects the relation path from the notes through the detail rows
                ' to this item, so it must match the key GetRelationsForField is given for this
                ' set.
                _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.GetMulti(filter, GetRelationsForField("CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail"))
                ' Reset right after the query so suppression does not carry into unrelated fetches
                ' on this collection.
                _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.SuppressClearInGetMulti = False
				' Reached only if GetMulti returned without throwing.
				_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = True
			End If
			Return _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail
		End Function

		''' <summary>
		''' Sort and cap apply to the joined query the next time it actually runs.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.SortClauses = sortClauses
			' set the max number of items to return
			_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards with the collection's own factory; the overload below decides whether to query.
		''' </summary>
		Public Function GetMultiCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal forceFetch As Boolean) As CustomerQuotationCollection
			Return GetMultiCustomerQuotationCollectionViaCustomerQuotationDetail(forceFetch, _customerQuotationCollectionViaCustomerQuotationDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same steps as the delivery-note fetch, for quotations joined through their detail rows,
		''' with its own cached flag.
		''' </summary>
		Public Overridable Function GetMultiCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerQuotationCollection
			If ((Not _alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail) Or forceFetch Or _alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _customerQuotationCollectionViaCustomerQuotationDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerQuotationCollectionViaCustomerQuotationDetail)
				End If
				' Rebuilt on every fetch and keyed on StrProductId, like the other joined sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _customerQuotationCollectionViaCustomerQuotationDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerQuotationCollectionViaCustomerQuotationDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation key names this set; if the key changes, it must be changed here too
                ' or the join path no longer fits the predicate's alias.
                _customerQuotationCollectionViaCustomerQuotationDetail.GetMulti(filter, GetRelationsForField("CustomerQuotationCollectionViaCustomerQuotationDetail"))
                _customerQuotationCollectionViaCustomerQuotationDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = True
			End If
			Return _customerQuotationCollectionViaCustomerQuotationDetail
		End Function

		''' <summary>
		''' Stored only; with the set already loaded and neither force nor always-fetch, the new
		''' sort and cap are not applied.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_customerQuotationCollectionViaCustomerQuotationDetail.SortClauses = sortClauses
			' set the max number of items to return
			_customerQuotationCollectionViaCustomerQuotationDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Fills in only the factory argument.
		''' </summary>
		Public Function GetMultiCustomerReturnCollectionViaCustomerReturnDetail(ByVal forceFetch As Boolean) As CustomerReturnCollection
			Return GetMultiCustomerReturnCollectionViaCustomerReturnDetail(forceFetch, _customerReturnCollectionViaCustomerReturnDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same pattern for customer returns. Forcing this set leaves every other cached set as it
		''' is.
		''' </summary>
		Public Overridable Function GetMultiCustomerReturnCollectionViaCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReturnCollection
			If ((Not _alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail) Or forceFetch Or _alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _customerReturnCollectionViaCustomerReturnDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerReturnCollectionViaCustomerReturnDetail)
				End If
				' Example: for an item whose StrProductId is X, only returns joined through detail
				' rows to an item with StrProductId X are kept.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _customerReturnCollectionViaCustomerReturnDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerReturnCollectionViaCustomerReturnDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Joins through the return detail rows using the key for this set.
                _customerReturnCollectionViaCustomerReturnDetail.GetMulti(filter, GetRelationsForField("CustomerReturnCollectionViaCustomerReturnDetail"))
                _customerReturnCollectionViaCustomerReturnDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = True
			End If
			Return _customerReturnCollectionViaCustomerReturnDetail
		End Function

		''' <summary>
		''' Deferred like the other parameter setters; it takes effect on the next real fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerReturnCollectionViaCustomerReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_customerReturnCollectionViaCustomerReturnDetail.SortClauses = sortClauses
			' set the max number of items to return
			_customerReturnCollectionViaCustomerReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form with the collection's current factory.
		''' </summary>
		Public Function GetMultiCustomerSaleCollectionViaCustomerSaleDetail(ByVal forceFetch As Boolean) As CustomerSaleCollection
			Return GetMultiCustomerSaleCollectionViaCustomerSaleDetail(forceFetch, _customerSaleCollectionViaCustomerSaleDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same caching and transaction steps for customer sales joined through their detail rows.
		''' </summary>
		Public Overridable Function GetMultiCustomerSaleCollectionViaCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerSaleCollection
			If ((Not _alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail) Or forceFetch Or _alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _customerSaleCollectionViaCustomerSaleDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerSaleCollectionViaCustomerSaleDetail)
				End If
				' The same StrProductId equality, aliased to the item side of the join.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _customerSaleCollectionViaCustomerSaleDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerSaleCollectionViaCustomerSaleDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The key selects the sale-to-detail-to-item relations for this query.
                _customerSaleCollectionViaCustomerSaleDetail.GetMulti(filter, GetRelationsForField("CustomerSaleCollectionViaCustomerSaleDetail"))
                _customerSaleCollectionViaCustomerSaleDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = True
			End If
			Return _customerSaleCollectionViaCustomerSaleDetail
		End Function

		''' <summary>
		''' Sort and cap for the sales set, used at its next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerSaleCollectionViaCustomerSaleDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_customerSaleCollectionViaCustomerSaleDetail.SortClauses = sortClauses
			' set the max number of items to return
			_customerSaleCollectionViaCustomerSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form for the Pos set with its current factory.
		''' </summary>
		Public Function GetMultiPosCollectionViaPosdetail(ByVal forceFetch As Boolean) As PosCollection
			Return GetMultiPosCollectionViaPosdetail(forceFetch, _posCollectionViaPosdetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same pattern for the Pos set. If this entity is in a transaction, the collection is
		''' enlisted before the query.
		''' </summary>
		Public Overridable Function GetMultiPosCollectionViaPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PosCollection
			If ((Not _alreadyFetchedPosCollectionViaPosdetail) Or forceFetch Or _alwaysFetchPosCollectionViaPosdetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _posCollectionViaPosdetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_posCollectionViaPosdetail)
				End If
				' Rebuilt per fetch and restricted to this item's StrProductId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _posCollectionViaPosdetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _posCollectionViaPosdetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Relation key for the Pos join path; it is passed exactly as written.
                _posCollectionViaPosdetail.GetMulti(filter, GetRelationsForField("PosCollectionViaPosdetail"))
                _posCollectionViaPosdetail.SuppressClearInGetMulti = False
				_alreadyFetchedPosCollectionViaPosdetail = True
			End If
			Return _posCollectionViaPosdetail
		End Function

		''' <summary>
		''' Settings for the Pos set, stored until its next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPosCollectionViaPosdetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_posCollectionViaPosdetail.SortClauses = sortClauses
			' set the max number of items to return
			_posCollectionViaPosdetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form for purchases.
		''' </summary>
		Public Function GetMultiPurchaseCollectionViaPurchaseDetail(ByVal forceFetch As Boolean) As PurchaseCollection
			Return GetMultiPurchaseCollectionViaPurchaseDetail(forceFetch, _purchaseCollectionViaPurchaseDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same steps for purchases joined through their detail rows, with independent flags.
		''' </summary>
		Public Overridable Function GetMultiPurchaseCollectionViaPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseCollection
			If ((Not _alreadyFetchedPurchaseCollectionViaPurchaseDetail) Or forceFetch Or _alwaysFetchPurchaseCollectionViaPurchaseDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _purchaseCollectionViaPurchaseDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_purchaseCollectionViaPurchaseDetail)
				End If
				' Same product-id predicate and alias as the other joined sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _purchaseCollectionViaPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _purchaseCollectionViaPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The key picks the purchase-to-detail-to-item relations.
                _purchaseCollectionViaPurchaseDetail.GetMulti(filter, GetRelationsForField("PurchaseCollectionViaPurchaseDetail"))
                _purchaseCollectionViaPurchaseDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseCollectionViaPurchaseDetail = True
			End If
			Return _purchaseCollectionViaPurchaseDetail
		End Function

		''' <summary>
		''' Stored on the purchase collection and applied at its next real fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPurchaseCollectionViaPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_purchaseCollectionViaPurchaseDetail.SortClauses = sortClauses
			' set the max number of items to return
			_purchaseCollectionViaPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form for purchase orders.
		''' </summary>
		Public Function GetMultiPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal forceFetch As Boolean) As PurchaseOrderCollection
			Return GetMultiPurchaseOrderCollectionViaPurchaseOrderDetail(forceFetch, _purchaseOrderCollectionViaPurchaseOrderDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same steps for purchase orders joined through their detail rows; a forced call clears
		''' and reloads only this set.
		''' </summary>
		Public Overridable Function GetMultiPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseOrderCollection
			If ((Not _alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail) Or forceFetch Or _alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _purchaseOrderCollectionViaPurchaseOrderDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_purchaseOrderCollectionViaPurchaseOrderDetail)
				End If
				' StrProductId equality on the aliased item side.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _purchaseOrderCollectionViaPurchaseOrderDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _purchaseOrderCollectionViaPurchaseOrderDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation key for the purchase-order path.
                _purchaseOrderCollectionViaPurchaseOrderDetail.GetMulti(filter, GetRelationsForField("PurchaseOrderCollectionViaPurchaseOrderDetail"))
                _purchaseOrderCollectionViaPurchaseOrderDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = True
			End If
			Return _purchaseOrderCollectionViaPurchaseOrderDetail
		End Function

		''' <summary>
		''' Deferred sort and cap for purchase orders.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_purchaseOrderCollectionViaPurchaseOrderDetail.SortClauses = sortClauses
			' set the max number of items to return
			_purchaseOrderCollectionViaPurchaseOrderDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form for purchase returns.
		''' </summary>
		Public Function GetMultiPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal forceFetch As Boolean) As PurchaseReturnCollection
			Return GetMultiPurchaseReturnCollectionViaPurchaseReturnDetail(forceFetch, _purchaseReturnCollectionViaPurchaseReturnDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same steps for purchase returns joined through their detail rows.
		''' </summary>
		Public Overridable Function GetMultiPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseReturnCollection
			If ((Not _alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail) Or forceFetch Or _alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				If MyBase.ParticipatesInTransaction AndAlso (Not _purchaseReturnCollectionViaPurchaseReturnDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_purchaseReturnCollectionViaPurchaseReturnDetail)
				End If
				' Keyed on StrProductId, rebuilt each fetch.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                _purchaseReturnCollectionViaPurchaseReturnDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _purchaseReturnCollectionViaPurchaseReturnDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation key for the purchase-return path.
                _purchaseReturnCollectionViaPurchaseReturnDetail.GetMulti(filter, GetRelationsForField("PurchaseReturnCollectionViaPurchaseReturnDetail"))
                _purchaseReturnCollectionViaPurchaseReturnDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = True
			End If
			Return _purchaseReturnCollectionViaPurchaseReturnDetail
		End Function

		''' <summary>
		''' Stored settings for purchase returns, used at the next fetch that runs.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' add sort parameters to the collection
			_purchaseReturnCollectionViaPurchaseReturnDetail.SortClauses = sortClauses
			' set the max number of items to return
			_purchaseReturnCollectionViaPurchaseReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding form for the request-for-proposal set, keeping the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiRequestForProposalCollectionViaRequestForProposalDetail(ByVal forceFetch As Boolean) As RequestForProposalCollection
			' Hands the decision to fetch to the two-argument overload for this set.
			Return GetMultiRequestForProposalCollectionViaRequestForProposalDetail(forceFetch, _requestForProposalCollectionViaRequestForProposalDetail.EntityFactoryToUse)
		End Function
#End Region
		
	End Class
End Namespace
