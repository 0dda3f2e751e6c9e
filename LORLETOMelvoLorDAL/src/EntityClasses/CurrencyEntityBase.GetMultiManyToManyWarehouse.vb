Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.InheritanceInfoProviders
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase
	
		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation via ServicePurchase to the entities of type 'Vendor'. This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiVendorCollectionViaServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			' A fetch runs when nothing was loaded yet, when forceFetch is True, or when the
			' always-fetch flag is set. While the entity is serializing, deserializing or in
			' design mode no query runs, and the collection comes back as it is, which may be
			' empty or stale.
			If ( (Not _alreadyFetchedVendorCollectionViaServicePurchase) Or forceFetch Or _alwaysFetchVendorCollectionViaServicePurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaServicePurchase.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_vendorCollectionViaServicePurchase)
				End If
				' The filter is built new on each fetch so it always uses the current
				' StrCurrencyId. If that key is changed after the first load, only a forced or
				' always-fetch call picks up the new value.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Only the currency's own key is filtered on; the relations for this field join
				' through ServicePurchase to Vendor. The "CurrencyEntity__" alias marks the
				' currency side of that join and has to stay the same as the alias those relations
				' give the currency.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' When forceFetch is False the collection is not cleared before loading, so rows
				' already in it, including unsaved changes, are kept and the fetched rows are
				' merged in. When forceFetch is True the collection is cleared first, which is how
				' forcing discards pending changes.
				_vendorCollectionViaServicePurchase.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory in place. This is what
				' the one-argument overload relies on when it passes the collection's own factory
				' back in.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_vendorCollectionViaServicePurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation set is looked up by this exact field name. Renaming the property
				' without changing this string would join the wrong path or none.
				_vendorCollectionViaServicePurchase.GetMulti(filter, GetRelationsForField("VendorCollectionViaServicePurchase"))
				' The flag is reset straight after the load so that later direct GetMulti calls on
				' this collection clear it as usual.
				_vendorCollectionViaServicePurchase.SuppressClearInGetMulti=False
				' The collection counts as fetched even when the query returns no rows. Later
				' calls with forceFetch False then return the empty collection without querying
				' again.
				_alreadyFetchedVendorCollectionViaServicePurchase = True
			End If
			' The same collection instance is returned on every call, so callers share it and see
			' each other's edits.
			Return _vendorCollectionViaServicePurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaServicePurchase'. These settings will be taken into account
		''' when the property VendorCollectionViaServicePurchase is requested or GetMultiVendorCollectionViaServicePurchase is called.</summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaServicePurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Sort and limit are only stored here; nothing is re-fetched. They take effect on the
			' next fetch, which after a first load happens only when forced or when always-fetch
			' is set.
			_vendorCollectionViaServicePurchase.SortClauses=sortClauses
			' The limit caps the rows the next GetMulti returns. With a sort set, it decides which
			' rows make the cut.
			_vendorCollectionViaServicePurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseReturns/PurchaseReturns/Vendor (equal to PurchaseReturnFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiVendorCollectionViaPurchaseReturn(ByVal forceFetch As Boolean) As VendorCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiVendorCollectionViaPurchaseReturn(forceFetch, _vendorCollectionViaPurchaseReturn.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseReturns/PurchaseReturns/Vendor (equal to PurchaseReturnFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			' Same rule as the other getters: load once, reload only when forced or always-fetch
			' is set, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedVendorCollectionViaPurchaseReturn) Or forceFetch Or _alwaysFetchVendorCollectionViaPurchaseReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaPurchaseReturn.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_vendorCollectionViaPurchaseReturn)
				End If
				' The filter is rebuilt on each call so it always uses the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The "CurrencyEntity__" alias has to stay the same as the alias the relations for
				' "VendorCollectionViaPurchaseReturn" give the currency side.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Unless forced, existing entries and their unsaved changes are kept and the
				' fetched rows are merged in. Forcing clears the collection first.
				_vendorCollectionViaPurchaseReturn.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's current factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_vendorCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string selects the join path through PurchaseReturn and must
				' match the property name.
				_vendorCollectionViaPurchaseReturn.GetMulti(filter, GetRelationsForField("VendorCollectionViaPurchaseReturn"))
				' Reset so that direct GetMulti calls on the collection clear it again.
				_vendorCollectionViaPurchaseReturn.SuppressClearInGetMulti=False
				' Set even when no rows come back, so an empty result is not queried again unless
				' forced.
				_alreadyFetchedVendorCollectionViaPurchaseReturn = True
			End If
			Return _vendorCollectionViaPurchaseReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseReturn'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseReturn is requested or GetMultiVendorCollectionViaPurchaseReturn is called.</summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Only stored; nothing is re-fetched. This applies to the next forced or first fetch.
			_vendorCollectionViaPurchaseReturn.SortClauses=sortClauses
			_vendorCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseOrders/PurchaseOrders/Vendor (equal to PurchaseOrderFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiVendorCollectionViaPurchaseOrder(ByVal forceFetch As Boolean) As VendorCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiVendorCollectionViaPurchaseOrder(forceFetch, _vendorCollectionViaPurchaseOrder.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseOrders/PurchaseOrders/Vendor (equal to PurchaseOrderFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedVendorCollectionViaPurchaseOrder) Or forceFetch Or _alwaysFetchVendorCollectionViaPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaPurchaseOrder.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_vendorCollectionViaPurchaseOrder)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The "CurrencyEntity__" alias must match the currency side of the relations for
				' "VendorCollectionViaPurchaseOrder".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing merges fetched rows into what is loaded and keeps pending edits.
				' Forcing clears the collection first.
				_vendorCollectionViaPurchaseOrder.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the factory already set on the collection.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_vendorCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through PurchaseOrder.
				_vendorCollectionViaPurchaseOrder.GetMulti(filter, GetRelationsForField("VendorCollectionViaPurchaseOrder"))
				' Reset so that later direct GetMulti calls clear as usual.
				_vendorCollectionViaPurchaseOrder.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedVendorCollectionViaPurchaseOrder = True
			End If
			Return _vendorCollectionViaPurchaseOrder
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseOrder'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseOrder is requested or GetMultiVendorCollectionViaPurchaseOrder is called.</summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_vendorCollectionViaPurchaseOrder.SortClauses=sortClauses
			_vendorCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseCosts/PurchaseCosts/Vendor (equal to PurchaseCostFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As VendorCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiVendorCollectionViaPurchaseCost(forceFetch, _vendorCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseCosts/PurchaseCosts/Vendor (equal to PurchaseCostFields.VendorId - VendorFields.VendorId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedVendorCollectionViaPurchaseCost) Or forceFetch Or _alwaysFetchVendorCollectionViaPurchaseCost) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaPurchaseCost.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_vendorCollectionViaPurchaseCost)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the currency side of the relations for
				' "VendorCollectionViaPurchaseCost".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing keeps existing entries and pending edits. Forcing clears the
				' collection first.
				_vendorCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_vendorCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through PurchaseCost.
				_vendorCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("VendorCollectionViaPurchaseCost"))
				' Reset so that direct GetMulti calls clear again.
				_vendorCollectionViaPurchaseCost.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedVendorCollectionViaPurchaseCost = True
			End If
			Return _vendorCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseCost is requested or GetMultiVendorCollectionViaPurchaseCost is called.</summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_vendorCollectionViaPurchaseCost.SortClauses=sortClauses
			_vendorCollectionViaPurchaseCost.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/Purchases/Purchases/Warehouse (equal to PurchaseFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiWarehouseCollectionViaPurchase(ByVal forceFetch As Boolean) As WarehouseCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiWarehouseCollectionViaPurchase(forceFetch, _warehouseCollectionViaPurchase.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/Purchases/Purchases/Warehouse (equal to PurchaseFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedWarehouseCollectionViaPurchase) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchase.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_warehouseCollectionViaPurchase)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the currency side of the relations for
				' "WarehouseCollectionViaPurchase".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing keeps existing entries and pending edits. Forcing clears the
				' collection first.
				_warehouseCollectionViaPurchase.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_warehouseCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through Purchase to Warehouse.
				_warehouseCollectionViaPurchase.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaPurchase"))
				' Reset so that direct GetMulti calls clear again.
				_warehouseCollectionViaPurchase.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedWarehouseCollectionViaPurchase = True
			End If
			Return _warehouseCollectionViaPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchase'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchase is requested or GetMultiWarehouseCollectionViaPurchase is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_warehouseCollectionViaPurchase.SortClauses=sortClauses
			_warehouseCollectionViaPurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/AssetPurchases/AssetPurchases/Warehouse (equal to AssetPurchaseFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiWarehouseCollectionViaAssetPurchase(ByVal forceFetch As Boolean) As WarehouseCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiWarehouseCollectionViaAssetPurchase(forceFetch, _warehouseCollectionViaAssetPurchase.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/AssetPurchases/AssetPurchases/Warehouse (equal to AssetPurchaseFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiWarehouseCollectionViaAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedWarehouseCollectionViaAssetPurchase) Or forceFetch Or _alwaysFetchWarehouseCollectionViaAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaAssetPurchase.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_warehouseCollectionViaAssetPurchase)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the currency side of the relations for
				' "WarehouseCollectionViaAssetPurchase".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing keeps existing entries and pending edits. Forcing clears the
				' collection first.
				_warehouseCollectionViaAssetPurchase.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_warehouseCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through AssetPurchase to Warehouse.
				_warehouseCollectionViaAssetPurchase.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaAssetPurchase"))
				' Reset so that direct GetMulti calls clear again.
				_warehouseCollectionViaAssetPurchase.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedWarehouseCollectionViaAssetPurchase = True
			End If
			Return _warehouseCollectionViaAssetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaAssetPurchase'. These settings will be taken into account
		''' when the property WarehouseCollectionViaAssetPurchase is requested or GetMultiWarehouseCollectionViaAssetPurchase is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_warehouseCollectionViaAssetPurchase.SortClauses=sortClauses
			_warehouseCollectionViaAssetPurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseReturns/PurchaseReturns/Warehouse (equal to PurchaseReturnFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiWarehouseCollectionViaPurchaseReturn(ByVal forceFetch As Boolean) As WarehouseCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiWarehouseCollectionViaPurchaseReturn(forceFetch, _warehouseCollectionViaPurchaseReturn.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseReturns/PurchaseReturns/Warehouse (equal to PurchaseReturnFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedWarehouseCollectionViaPurchaseReturn) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchaseReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchaseReturn.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_warehouseCollectionViaPurchaseReturn)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the currency side of the relations for
				' "WarehouseCollectionViaPurchaseReturn".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing keeps existing entries and pending edits. Forcing clears the
				' collection first.
				_warehouseCollectionViaPurchaseReturn.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_warehouseCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through PurchaseReturn to Warehouse.
				_warehouseCollectionViaPurchaseReturn.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaPurchaseReturn"))
				' Reset so that direct GetMulti calls clear again.
				_warehouseCollectionViaPurchaseReturn.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedWarehouseCollectionViaPurchaseReturn = True
			End If
			Return _warehouseCollectionViaPurchaseReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchaseReturn'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchaseReturn is requested or GetMultiWarehouseCollectionViaPurchaseReturn is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_warehouseCollectionViaPurchaseReturn.SortClauses=sortClauses
			_warehouseCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


	
		
		''' <summary> Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseOrders/PurchaseOrders/Warehouse (equal to PurchaseOrderFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		Public Function GetMultiWarehouseCollectionViaPurchaseOrder(ByVal forceFetch As Boolean) As WarehouseCollection
			' We no longer pass on the entityfactorytouse to be used. We rely on the collection's EntityFactoryToUse property.
			Return GetMultiWarehouseCollectionViaPurchaseOrder(forceFetch, _warehouseCollectionViaPurchaseOrder.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in one query, all entities related to this entity which are related by a relation of the type 'm:n' using 
		''' the relation on Accounts/GL Accounts/Vendors/Prospective Vendors/Customers via the other side of the relation, the relation on
		''' Accounts/Banking/PurchaseOrders/PurchaseOrders/Warehouse (equal to PurchaseOrderFields.WarehouseId - WarehouseFields.WarehouseId). This can be used to prefetch entities to avoid multiple db roundtrips.
		''' </summary>
		''' <remarks>If the entities in the database don't exist anymore, the related entities collection will be empty.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will fetch
		''' the entity collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Will be used as the EntityFactory to produce the entities</param>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
			' Load once; reload only when forced or always-fetch is set, and skip while
			' serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedWarehouseCollectionViaPurchaseOrder) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' a fetch is going to be performed. Check if the fetch has to occur inside the transaction
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchaseOrder.ParticipatesInTransaction Then
					' Entity participates in a transaction but the target collection doesn't, we have to add it. 
					Me.Transaction.Add(_warehouseCollectionViaPurchaseOrder)
				End If
				' The filter is rebuilt per call from the current StrCurrencyId.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the currency side of the relations for
				' "WarehouseCollectionViaPurchaseOrder".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Not forcing keeps existing entries and pending edits. Forcing clears the
				' collection first.
				_warehouseCollectionViaPurchaseOrder.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's factory.
				If ( Not (entityFactoryToUse Is Nothing) ) Then
					_warehouseCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the join path through PurchaseOrder to Warehouse.
				_warehouseCollectionViaPurchaseOrder.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaPurchaseOrder"))
				' Reset so that direct GetMulti calls clear again.
				_warehouseCollectionViaPurchaseOrder.SuppressClearInGetMulti=False
				' An empty result still counts as fetched.
				_alreadyFetchedWarehouseCollectionViaPurchaseOrder = True
			End If
			Return _warehouseCollectionViaPurchaseOrder
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchaseOrder'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchaseOrder is requested or GetMultiWarehouseCollectionViaPurchaseOrder is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Stored only; applies to the next fetch.
			_warehouseCollectionViaPurchaseOrder.SortClauses=sortClauses
			_warehouseCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


					
		''' <summary>Adds the member collections which are internal to the entity principal context, to that context in their 
		''' addressable /active context version. This is called when the addressable entity.ActiveContext is different than the internal active
		''' context set to this entity (this._activeContext).</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Every related collection and every m:n collection held by this entity must get the
			' base ActiveContext here. A member left out keeps its old context, so entities
			' fetched into it are not uniqued against the ones in this context. Any new collection
			' field has to be added to this list.
			_assetPurchase.ActiveContext = MyBase.ActiveContext
			_bankDeposit.ActiveContext = MyBase.ActiveContext
			_bankDepositCash.ActiveContext = MyBase.ActiveContext
			_customerCreditMemo.ActiveContext = MyBase.ActiveContext
			_customerDebitMemo.ActiveContext = MyBase.ActiveContext
			_customerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_customerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeAddition.ActiveContext = MyBase.ActiveContext
			_employeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
			_employeeDeduction.ActiveContext = MyBase.ActiveContext
			_employeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_journal.ActiveContext = MyBase.ActiveContext
			_miscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_miscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_paymentVoucher.ActiveContext = MyBase.ActiveContext
			_purchase.ActiveContext = MyBase.ActiveContext
			_purchaseCost.ActiveContext = MyBase.ActiveContext
			_purchaseOrder.ActiveContext = MyBase.ActiveContext
			_purchaseReturn.ActiveContext = MyBase.ActiveContext
			_receiptVoucher.ActiveContext = MyBase.ActiveContext
			_servicePurchase.ActiveContext = MyBase.ActiveContext
			_vendor.ActiveContext = MyBase.ActiveContext
			' The m:n collections get the same context as the direct relation collections above,
			' so a vendor or warehouse reached through either path resolves to one instance within
			' the context.
			_accountCollectionViaReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_accountCollectionViaPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_accountCollectionViaVendor.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaBankDeposit.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaBankDepositCash.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_bankAccountCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaBankDepositCash.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_creditMemoPurposeCollectionViaCustomerCreditMemo.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerCreditMemo.ActiveContext = MyBase.ActiveContext
			_debitMemoPurposeCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeDeduction.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeAddition.ActiveContext = MyBase.ActiveContext
			_employeeAdditionTypeCollectionViaEmployeeAddition.ActiveContext = MyBase.ActiveContext
			_employeeDeductionTypeCollectionViaEmployeeDeduction.ActiveContext = MyBase.ActiveContext
			_employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_payeeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_purchaseCollectionViaPurchaseCost.ActiveContext = MyBase.ActiveContext
			_purchaseCostTypeCollectionViaPurchaseCost.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaAssetPurchase.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaPurchase.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaServicePurchase.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaPurchaseReturn.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaPurchaseOrder.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaPurchaseCost.ActiveContext = MyBase.ActiveContext
			_warehouseCollectionViaPurchase.ActiveContext = MyBase.ActiveContext
			_warehouseCollectionViaAssetPurchase.ActiveContext = MyBase.ActiveContext
			_warehouseCollectionViaPurchaseReturn.ActiveContext = MyBase.ActiveContext
			_warehouseCollectionViaPurchaseOrder.ActiveContext = MyBase.ActiveContext
		End Sub

	
		''' <summary>Inserts the current Entity to the persistent storage.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		''' <remarks>Will also save all new, dirty or deleted entities which are directly referenced by this entity, into the database as well. </remarks>
		Protected Overrides Function InsertEntity() As Boolean
			' DirectCast throws InvalidCastException if CreateDAOInstance returns anything other
			' than a CurrencyDAO.
			Dim commandList As CurrencyDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO)
			' The insert runs on this entity's Transaction, so it commits or rolls back with the
			' rest of that unit of work. The result of AddNew is returned as is, and False is what
			' the caller sees when the insert did not succeed.
			Return commandList.AddNew(Me.Fields, Me.Transaction)
		End Function

	
	End Class
End Namespace
