Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	Partial Public MustInherit Class InventoryItemEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region "Custom Methods"
		''' <summary> Retrieves in an on-demand fashion the related CustomerDeliveryNoteDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it,. Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteDetailCollection</returns>
		Public Overridable Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteDetailCollection
			' A query runs only when the list was never loaded, a reload is forced, or the
			' always-fetch flag is set. It never runs while this item is serializing,
			' deserializing or in design mode. In those states, and when already loaded, the
			' current in-memory collection is returned untouched, possibly empty. Not binds
			' tighter than Or here, and Or evaluates all three flags.
			If (Not _alreadyFetchedCustomerDeliveryNoteDetail Or forceFetch Or _alwaysFetchCustomerDeliveryNoteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before the fetch, so its query runs inside this
				' item's transaction. The ParticipatesInTransaction check stops it from being
				' added a second time on repeated calls.
				If Me.ParticipatesInTransaction AndAlso Not _customerDeliveryNoteDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_customerDeliveryNoteDetail, ITransactionalElement))
				End If
				' When forceFetch is False, the collection is not cleared before loading, so
				' entities already in memory stay and the fetch adds to them. When forceFetch is
				' True, the collection is emptied first and holds only what storage returns. This
				' is what makes forceFetch discard in-memory changes.
				_customerDeliveryNoteDetail.SuppressClearInGetMulti=Not forceFetch
				' Nothing keeps the collection's current factory. A non-null factory is stored on
				' the collection and stays in use for later fetches, including those through the
				' shorter overloads, which read this stored factory and pass it back in.
				If entityFactoryToUse IsNot Nothing Then
					_customerDeliveryNoteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item fills the second relation slot and the first is Nothing, so only lines
				' whose second many-to-one relation points at this item are matched, and the first
				' relation adds no condition. Moving Me to the other slot would match a different
				' foreign key. Filter narrows that result further; Nothing adds no extra
				' condition.
				_customerDeliveryNoteDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' This is set back to False right after the fetch, so code that calls GetMulti on
				' this shared collection directly gets the normal clear-first behaviour. If
				' GetMultiManyToOne throws, this line and the flag below are skipped. The suppress
				' setting then stays as it was set above, and the list still counts as not yet
				' fetched, so the next call queries again.
				_customerDeliveryNoteDetail.SuppressClearInGetMulti=False
				' From here on, a call with forceFetch False and the always-fetch flag off returns
				' the in-memory collection without a query. That holds even if its Filter, factory
				' or collection parameters differ from the ones used here.
				_alreadyFetchedCustomerDeliveryNoteDetail = True
			End If
			' The same collection instance is returned on every call, so all callers share its
			' contents and any edits made through it.
			Return _customerDeliveryNoteDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerDeliveryNoteDetail'. These settings will be taken into account
		''' when the property CustomerDeliveryNoteDetail is requested or GetMultiCustomerDeliveryNoteDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerDeliveryNoteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_customerDeliveryNoteDetail.SortClauses=sortClauses
			' This only stores the sort order and size limit on the collection; nothing is fetched
			' here. They take effect at the next query, so on a list that is already loaded, call
			' GetMulti with forceFetch True, or set always-fetch, to see them.
			_customerDeliveryNoteDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related CustomerQuotationDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection</returns>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection
			' This passes the collection's own current factory, so the full overload's factory
			' assignment leaves it unchanged. It passes Nothing as the filter, so only the
			' relation to this item limits the rows.
			Return GetMultiCustomerQuotationDetail(forceFetch, _customerQuotationDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerQuotationDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection</returns>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection
			' Nothing as the filter means only the relation to this item limits the rows. A
			' non-null factory given here replaces the collection's factory for later fetches too.
			Return GetMultiCustomerQuotationDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerQuotationDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection</returns>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection
			' This reuses the collection's current factory. If the list is already loaded and
			' forceFetch is False, this Filter has no effect and the cached rows are returned.
			Return GetMultiCustomerQuotationDetail(forceFetch, _customerQuotationDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerQuotationDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection</returns>
		Public Overridable Function GetMultiCustomerQuotationDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection
			' This follows the same gate as the other lists: load once unless forced or
			' always-fetch is set, and never during serialization or in design mode.
			If (Not _alreadyFetchedCustomerQuotationDetail Or forceFetch Or _alwaysFetchCustomerQuotationDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _customerQuotationDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_customerQuotationDetail, ITransactionalElement))
				End If
				' The collection is cleared before loading only when forceFetch is True. Otherwise
				' the entities already in memory are kept and the fetch adds to them.
				_customerQuotationDetail.SuppressClearInGetMulti=Not forceFetch
				' A non-null factory replaces the stored one for this and all later fetches.
				If entityFactoryToUse IsNot Nothing Then
					_customerQuotationDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' As with delivery note lines, this item goes in the second relation slot and the
				' first is Nothing. The slot decides which foreign key is matched against this
				' item.
				_customerQuotationDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_customerQuotationDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedCustomerQuotationDetail = True
			End If
			Return _customerQuotationDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerQuotationDetail'. These settings will be taken into account
		''' when the property CustomerQuotationDetail is requested or GetMultiCustomerQuotationDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerQuotationDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_customerQuotationDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_customerQuotationDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related CustomerReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection</returns>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection
			' This uses the stored factory and no extra filter.
			Return GetMultiCustomerReturnDetail(forceFetch, _customerReturnDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection</returns>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection
			' A non-null factory given here stays on the collection for later fetches.
			Return GetMultiCustomerReturnDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection</returns>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection
			' This uses the stored factory. The Filter is ignored when the list is cached and no
			' reload is forced.
			Return GetMultiCustomerReturnDetail(forceFetch, _customerReturnDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection</returns>
		Public Overridable Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedCustomerReturnDetail Or forceFetch Or _alwaysFetchCustomerReturnDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _customerReturnDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_customerReturnDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_customerReturnDetail.SuppressClearInGetMulti=Not forceFetch
				' A non-null factory replaces the stored one for this and all later fetches.
				If entityFactoryToUse IsNot Nothing Then
					_customerReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the second relation slot, as for the other customer-side
				' lists. Keep the slot when editing, or a different foreign key is matched.
				_customerReturnDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_customerReturnDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedCustomerReturnDetail = True
			End If
			Return _customerReturnDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerReturnDetail'. These settings will be taken into account
		''' when the property CustomerReturnDetail is requested or GetMultiCustomerReturnDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_customerReturnDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_customerReturnDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related CustomerSaleDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection</returns>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' This uses the stored factory and no extra filter.
			Return GetMultiCustomerSaleDetail(forceFetch, _customerSaleDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerSaleDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection</returns>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' A non-null factory given here stays on the collection for later fetches.
			Return GetMultiCustomerSaleDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerSaleDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection</returns>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' This uses the stored factory. The Filter is ignored when the list is cached and no
			' reload is forced.
			Return GetMultiCustomerSaleDetail(forceFetch, _customerSaleDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related CustomerSaleDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection</returns>
		Public Overridable Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedCustomerSaleDetail Or forceFetch Or _alwaysFetchCustomerSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _customerSaleDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_customerSaleDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_customerSaleDetail.SuppressClearInGetMulti=Not forceFetch
				' A non-null factory replaces the stored one for this and all later fetches.
				If entityFactoryToUse IsNot Nothing Then
					_customerSaleDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the second relation slot and the first is Nothing, the same as
				' the other customer-side lists.
				_customerSaleDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_customerSaleDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedCustomerSaleDetail = True
			End If
			Return _customerSaleDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerSaleDetail'. These settings will be taken into account
		''' when the property CustomerSaleDetail is requested or GetMultiCustomerSaleDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerSaleDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_customerSaleDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_customerSaleDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related InventoryStockEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection</returns>
		Public Function GetMultiInventoryStock(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			' This uses the stored factory and no extra filter.
			Return GetMultiInventoryStock(forceFetch, _inventoryStock.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related InventoryStockEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection</returns>
		Public Function GetMultiInventoryStock(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			' A non-null factory given here stays on the collection for later fetches.
			Return GetMultiInventoryStock(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related InventoryStockEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection</returns>
		Public Function GetMultiInventoryStock(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			' This uses the stored factory. The Filter is ignored when the list is cached and no
			' reload is forced.
			Return GetMultiInventoryStock(forceFetch, _inventoryStock.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related InventoryStockEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection</returns>
		Public Overridable Function GetMultiInventoryStock(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedInventoryStock Or forceFetch Or _alwaysFetchInventoryStock) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _inventoryStock.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_inventoryStock, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_inventoryStock.SuppressClearInGetMulti=Not forceFetch
				' A non-null factory replaces the stored one for this and all later fetches.
				If entityFactoryToUse IsNot Nothing Then
					_inventoryStock.EntityFactoryToUse = entityFactoryToUse
				End If
				' Unlike the customer-side lists, this item goes in the first relation slot and
				' the second is Nothing. The slot, not the collection type, decides which foreign
				' key is compared with this item, so keep it as it is when editing.
				_inventoryStock.GetMultiManyToOne(Me, Nothing, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_inventoryStock.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedInventoryStock = True
			End If
			Return _inventoryStock
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryStock'. These settings will be taken into account
		''' when the property InventoryStock is requested or GetMultiInventoryStock is called.</summary>
		Public Overridable Sub SetCollectionParametersInventoryStock(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_inventoryStock.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_inventoryStock.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related PosdetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Return GetMultiPosdetail(forceFetch, _posdetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PosdetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Return GetMultiPosdetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PosdetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Return GetMultiPosdetail(forceFetch, _posdetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PosdetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection</returns>
		Public Overridable Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPosdetail Or forceFetch Or _alwaysFetchPosdetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _posdetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_posdetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_posdetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_posdetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot, as for stock lines; the second slot
				' is Nothing and adds no condition.
				_posdetail.GetMultiManyToOne(Me, Nothing, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_posdetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedPosdetail = True
			End If
			Return _posdetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'Posdetail'. These settings will be taken into account
		''' when the property Posdetail is requested or GetMultiPosdetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPosdetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_posdetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_posdetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related PurchaseDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, _purchaseDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, _purchaseDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection</returns>
		Public Overridable Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPurchaseDetail Or forceFetch Or _alwaysFetchPurchaseDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _purchaseDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_purchaseDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_purchaseDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_purchaseDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot and the second is Nothing, matching
				' the other purchase-side lists.
				_purchaseDetail.GetMultiManyToOne(Me, Nothing, Filter)
				' This restores the normal clear-first behaviour for later direct fetches. It is
				' skipped if the fetch throws.
				_purchaseDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedPurchaseDetail = True
			End If
			Return _purchaseDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PurchaseDetail'. These settings will be taken into account
		''' when the property PurchaseDetail is requested or GetMultiPurchaseDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_purchaseDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_purchaseDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related PurchaseOrderDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, _purchaseOrderDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseOrderDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseOrderDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, _purchaseOrderDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseOrderDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection</returns>
		Public Overridable Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPurchaseOrderDetail Or forceFetch Or _alwaysFetchPurchaseOrderDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _purchaseOrderDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_purchaseOrderDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_purchaseOrderDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_purchaseOrderDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot and the second is Nothing, matching
				' the other purchase-side lists.
				_purchaseOrderDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_purchaseOrderDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedPurchaseOrderDetail = True
			End If
			Return _purchaseOrderDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PurchaseOrderDetail'. These settings will be taken into account
		''' when the property PurchaseOrderDetail is requested or GetMultiPurchaseOrderDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPurchaseOrderDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_purchaseOrderDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_purchaseOrderDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related PurchaseReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection
			Return GetMultiPurchaseReturnDetail(forceFetch, _purchaseReturnDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection
			Return GetMultiPurchaseReturnDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection
			Return GetMultiPurchaseReturnDetail(forceFetch, _purchaseReturnDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related PurchaseReturnDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection</returns>
		Public Overridable Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPurchaseReturnDetail Or forceFetch Or _alwaysFetchPurchaseReturnDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _purchaseReturnDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_purchaseReturnDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_purchaseReturnDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_purchaseReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot and the second is Nothing, matching
				' the other purchase-side lists.
				_purchaseReturnDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_purchaseReturnDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedPurchaseReturnDetail = True
			End If
			Return _purchaseReturnDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PurchaseReturnDetail'. These settings will be taken into account
		''' when the property PurchaseReturnDetail is requested or GetMultiPurchaseReturnDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPurchaseReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_purchaseReturnDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_purchaseReturnDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related RequestForProposalDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection</returns>
		Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
			Return GetMultiRequestForProposalDetail(forceFetch, _requestForProposalDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related RequestForProposalDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection</returns>
		Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
			Return GetMultiRequestForProposalDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related RequestForProposalDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection</returns>
		Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
			Return GetMultiRequestForProposalDetail(forceFetch, _requestForProposalDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related RequestForProposalDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection</returns>
		Public Overridable Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedRequestForProposalDetail Or forceFetch Or _alwaysFetchRequestForProposalDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _requestForProposalDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_requestForProposalDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_requestForProposalDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_requestForProposalDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot and the second is Nothing.
				_requestForProposalDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_requestForProposalDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedRequestForProposalDetail = True
			End If
			Return _requestForProposalDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'RequestForProposalDetail'. These settings will be taken into account
		''' when the property RequestForProposalDetail is requested or GetMultiRequestForProposalDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersRequestForProposalDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_requestForProposalDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_requestForProposalDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related StockAdjustmentDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection</returns>
		Public Function GetMultiStockAdjustmentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, _stockAdjustmentDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related StockAdjustmentDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection</returns>
		Public Function GetMultiStockAdjustmentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related StockAdjustmentDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection</returns>
		Public Function GetMultiStockAdjustmentDetail(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, _stockAdjustmentDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related StockAdjustmentDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset further down.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection</returns>
		Public Overridable Function GetMultiStockAdjustmentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection
			' Load once unless forced or always-fetch is set. No query is made while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedStockAdjustmentDetail Or forceFetch Or _alwaysFetchStockAdjustmentDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted before querying so the fetch runs in this item's
				' transaction. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not _stockAdjustmentDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(CType(_stockAdjustmentDetail, ITransactionalElement))
				End If
				' The collection is cleared first only on a forced fetch. Otherwise the in-memory
				' entities are kept.
				_stockAdjustmentDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_stockAdjustmentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This item goes in the first relation slot and the second is Nothing.
				_stockAdjustmentDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_stockAdjustmentDetail.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return the cached collection and
				' ignore any new Filter.
				_alreadyFetchedStockAdjustmentDetail = True
			End If
			Return _stockAdjustmentDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'StockAdjustmentDetail'. These settings will be taken into account
		''' when the property StockAdjustmentDetail is requested or GetMultiStockAdjustmentDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersStockAdjustmentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' paging info
			_stockAdjustmentDetail.SortClauses=sortClauses
			' The sort and limit are stored only. They apply at the next query, not to a list
			' already loaded.
			_stockAdjustmentDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an on-demand fashion the related StockTransferDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection</returns>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection
			' This uses the collection's stored factory and passes Nothing as the filter.
			Return GetMultiStockTransferDetail(forceFetch, _stockTransferDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an on-demand fashion the related StockTransferDetailEntity objects related to this entity. Will always execute a query on the persistent storage. 
		''' The fetch will always filter further using the predicate expression passed to it, . Only useful in scenario's where not all related entities have to be fetched.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection and re-fetch a new collection</param>
		''' <param name="entityFactoryToUse">the IEntityFactory to use for the fetch. This allows you to inject a custom IEntityFactory to alter the mapping process for the objects to be fetched.</param>
		''' <returns>Requested collection of VB.NET type: LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection</returns>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection
			' Nothing as the filter means only the relation to this item limits the rows.
			Return GetMultiStockTransferDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

#End Region


	End Class
End Namespace
