Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase 
Inherits CommonEntityBase
	   
#Region "Class Member Declarations"
	#End Region

	#Region "Other Member Declarations"
	#End Region
		
	#Region "Class Property Declarations"

		''' <summary> Fetches the entity by its primary key.</summary>
		''' <param name="strVendorId"></param>
		''' <param name="prefetchPathToUse">Prefetch path to be used or Nothing when not applicable</param>
		''' <param name="excludedIncludedFields">Entity fields to be in- or excluded, or Nothing to default to all fields</param>
		Public Overloads Function FetchUsingPK(ByVal strVendorId As String, ByVal prefetchPathToUse As IPrefetchPath, _
											   ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The Boolean result is whatever Fetch returns for this key. A Nothing prefetch path,
			' context or field list falls back to a plain fetch of all fields.
			Return Fetch(strVendorId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		Public Overrides Function Refetch() As Boolean
			' Reloads by the current StrVendorId. Passing Nothing for prefetch path, context and
			' field list means all fields are read, no related data is prefetched, and no context
			' is used.
			Return Fetch( StrVendorId, Nothing,  Nothing,  Nothing )
		End Function


		''' <summary>Checks if originally fetched field value is Null</summary>
		''' <param name="fieldIndex">Field index.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As VendorFieldIndex) As Boolean
			' Reads the IsNull state of the stored field, not the current value. A field that was
			' NULL when fetched and has since been set still reports True here. The enum value is
			' cast to the field's position in Fields.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function


		''' <summary>Checks if current field value Is Null</summary>
		''' <param name="fieldIndex">Field index.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As VendorFieldIndex) As Boolean
			' Unlike the original-value test, this looks at the value as it is now, including
			' changes made after the fetch.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Returns all related entities to this entity through a relationship on the table which this entity is mapped on.</summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' A new VendorRelations instance is built on every call, so the returned list belongs
			' to the caller.
			Return New VendorRelations().GetAllRelations()
		End Function
		
		''' <summary>Retrieves a AssetCollection object: AssetCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the AssetCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			' Passes the collection's current factory and no filter, so the result is the same as
			' the three-argument call with Nothing for both.
			Return getMultiAsset(forceFetch, _asset.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a AssetCollection object: AssetCollection(s) mapped on table 'Asset' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			Return getMultiAsset(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a AssetCollection object: AssetCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the AssetCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			' The filter overload keeps the collection's current factory. Only the filter differs
			' from the plain call.
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a AssetCollection object: AssetCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			' Loads only when nothing is cached, the caller forces it, or the always-fetch flag is
			' set. It never loads while the entity is being serialized or deserialized or runs in
			' a designer. In those cases the cached collection is returned as it stands, possibly
			' still empty, and the already-fetched flag is not changed.
			If ( Not _alreadyFetchedAsset Or forceFetch Or _alwaysFetchAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				' If this entity is enlisted in a transaction, the collection is enlisted too, so
				' the fetch runs on the same transaction. The check stops the collection from
				' being added a second time on repeated calls.
				If Me.ParticipatesInTransaction AndAlso Not _asset.ParticipatesInTransaction
					MyBase.Transaction.Add(_asset)
				End If
				' When not forcing, the collection is not cleared before the fetch. Entities
				' already in it, with any unsaved changes, stay in place and rows from the
				' database are merged in. When forcing, the collection is emptied first, so local
				' changes are discarded.
				_asset.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_asset.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the parameter slot for the vendor relation, so only Asset rows whose
				' VendorId matches this vendor are read. The other related-entity slots stay
				' Nothing, so no other relation narrows the result. Filter is added on top of the
				' VendorId condition.
				_asset.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Filter)
				' Resets the flag so later direct GetMulti calls on the same collection clear it
				' as usual. If GetMultiManyToOne throws, this line is skipped: the flag keeps its
				' fetch-time value and the already-fetched flag stays False, so the next call
				' tries again.
				_asset.SuppressClearInGetMulti=False
				' From here on, calls without forceFetch return the cached collection without a
				' query. This holds until forceFetch or the always-fetch flag asks for a new load.
				_alreadyFetchedAsset = true
			End If
			return _asset
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'Asset'. These settings will be taken into account
		''' when the property Asset is requested or GetMultiAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_asset.SortClauses=sortClauses
			' Settings take effect on the next fetch only and do not reload anything. If the
			' collection was already fetched, call GetMulti with forceFetch True to see the new
			' limit or order. A value of 0 means no limit.
			_asset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a AssetPurchaseCollection object: AssetPurchaseCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the AssetPurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			Return getMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a AssetPurchaseCollection object: AssetPurchaseCollection(s) mapped on table 'AssetPurchase' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			Return getMultiAssetPurchase(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a AssetPurchaseCollection object: AssetPurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the AssetPurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			Return GetMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a AssetPurchaseCollection object: AssetPurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			' Same load rule as the other relations: a cached, forced or always-fetch load, and
			' never during serialization, deserialization or design mode.
			If ( Not _alreadyFetchedAssetPurchase Or forceFetch Or _alwaysFetchAssetPurchase) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _assetPurchase.ParticipatesInTransaction
					MyBase.Transaction.Add(_assetPurchase)
				End If
				' Same merge rule as for assets: without forceFetch, existing AssetPurchase
				' entities and their changes stay in the collection during the load.
				_assetPurchase.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_assetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of three related-entity slots, the vendor relation for
				' AssetPurchase. The remaining slots stay Nothing, so only this vendor's rows,
				' narrowed by Filter, are read.
				_assetPurchase.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				' Resets the flag so later direct GetMulti calls clear the collection as usual. If
				' the fetch throws, the already-fetched flag stays False and the next call tries
				' again.
				_assetPurchase.SuppressClearInGetMulti=False
				_alreadyFetchedAssetPurchase = true
			End If
			return _assetPurchase
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'AssetPurchase'. These settings will be taken into account
		''' when the property AssetPurchase is requested or GetMultiAssetPurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_assetPurchase.SortClauses=sortClauses
			' Takes effect on the next fetch only. An already-loaded collection needs forceFetch
			' True to reflect it. A value of 0 means no limit.
			_assetPurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a PurchaseCollection object: PurchaseCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			Return getMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a PurchaseCollection object: PurchaseCollection(s) mapped on table 'Purchase' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			Return getMultiPurchase(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a PurchaseCollection object: PurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			Return GetMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a PurchaseCollection object: PurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			' Same load rule as the other relations. While serializing, deserializing or in design
			' mode, the cached collection is returned unchanged.
			If ( Not _alreadyFetchedPurchase Or forceFetch Or _alwaysFetchPurchase) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _purchase.ParticipatesInTransaction
					MyBase.Transaction.Add(_purchase)
				End If
				' Without forceFetch, existing Purchase entities and their changes are kept and
				' fetched rows are merged in.
				_purchase.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_purchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of three related-entity slots, which is the vendor
				' relation for Purchase. The other slots stay Nothing, so only VendorId narrows
				' the query, together with Filter.
				_purchase.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_purchase.SuppressClearInGetMulti=False
				_alreadyFetchedPurchase = true
			End If
			return _purchase
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'Purchase'. These settings will be taken into account
		''' when the property Purchase is requested or GetMultiPurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_purchase.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_purchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a PurchaseCostCollection object: PurchaseCostCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseCostCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
			Return getMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a PurchaseCostCollection object: PurchaseCostCollection(s) mapped on table 'PurchaseCost' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
			Return getMultiPurchaseCost(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a PurchaseCostCollection object: PurchaseCostCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseCostCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
			Return GetMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a PurchaseCostCollection object: PurchaseCostCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
			' Same load rule as the other relations. The flags for PurchaseCost are independent of
			' those for other collections.
			If ( Not _alreadyFetchedPurchaseCost Or forceFetch Or _alwaysFetchPurchaseCost) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _purchaseCost.ParticipatesInTransaction
					MyBase.Transaction.Add(_purchaseCost)
				End If
				' Without forceFetch, existing PurchaseCost entities are kept and fetched rows are
				' merged in.
				_purchaseCost.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_purchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				' For PurchaseCost the vendor slot is the fourth of four related-entity
				' parameters. Moving Me to another position would filter on a different relation.
				_purchaseCost.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Filter)
				_purchaseCost.SuppressClearInGetMulti=False
				_alreadyFetchedPurchaseCost = true
			End If
			return _purchaseCost
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'PurchaseCost'. These settings will be taken into account
		''' when the property PurchaseCost is requested or GetMultiPurchaseCost is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_purchaseCost.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_purchaseCost.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a PurchaseOrderCollection object: PurchaseOrderCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseOrderCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			Return getMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a PurchaseOrderCollection object: PurchaseOrderCollection(s) mapped on table 'PurchaseOrder' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			Return getMultiPurchaseOrder(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a PurchaseOrderCollection object: PurchaseOrderCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseOrderCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			Return GetMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a PurchaseOrderCollection object: PurchaseOrderCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			' Same load rule as the other relations. Repeated calls without forceFetch return the
			' cached orders.
			If ( Not _alreadyFetchedPurchaseOrder Or forceFetch Or _alwaysFetchPurchaseOrder) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _purchaseOrder.ParticipatesInTransaction
					MyBase.Transaction.Add(_purchaseOrder)
				End If
				_purchaseOrder.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_purchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of three related-entity slots, the vendor relation for
				' PurchaseOrder. The other slots stay Nothing, so only this vendor's orders,
				' narrowed by Filter, are read.
				_purchaseOrder.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_purchaseOrder.SuppressClearInGetMulti=False
				_alreadyFetchedPurchaseOrder = true
			End If
			return _purchaseOrder
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'PurchaseOrder'. These settings will be taken into account
		''' when the property PurchaseOrder is requested or GetMultiPurchaseOrder is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersPurchaseOrder(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_purchaseOrder.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_purchaseOrder.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a PurchaseReturnCollection object: PurchaseReturnCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseReturnCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			Return getMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a PurchaseReturnCollection object: PurchaseReturnCollection(s) mapped on table 'PurchaseReturn' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			Return getMultiPurchaseReturn(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a PurchaseReturnCollection object: PurchaseReturnCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the PurchaseReturnCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			Return GetMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a PurchaseReturnCollection object: PurchaseReturnCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			' Same load rule as the other relations.
			If ( Not _alreadyFetchedPurchaseReturn Or forceFetch Or _alwaysFetchPurchaseReturn) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _purchaseReturn.ParticipatesInTransaction
					MyBase.Transaction.Add(_purchaseReturn)
				End If
				_purchaseReturn.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_purchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of three related-entity slots, the vendor relation for
				' PurchaseReturn. The other slots stay Nothing.
				_purchaseReturn.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_purchaseReturn.SuppressClearInGetMulti=False
				_alreadyFetchedPurchaseReturn = true
			End If
			return _purchaseReturn
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'PurchaseReturn'. These settings will be taken into account
		''' when the property PurchaseReturn is requested or GetMultiPurchaseReturn is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersPurchaseReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_purchaseReturn.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_purchaseReturn.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a RequestForProposalCollection object: RequestForProposalCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the RequestForProposalCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiRequestForProposal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
			Return getMultiRequestForProposal(forceFetch, _requestForProposal.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a RequestForProposalCollection object: RequestForProposalCollection(s) mapped on table 'RequestForProposal' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiRequestForProposal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
			Return getMultiRequestForProposal(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a RequestForProposalCollection object: RequestForProposalCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the RequestForProposalCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiRequestForProposal(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
			Return GetMultiRequestForProposal(forceFetch, _requestForProposal.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a RequestForProposalCollection object: RequestForProposalCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiRequestForProposal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
			' Same load rule as the other relations.
			If ( Not _alreadyFetchedRequestForProposal Or forceFetch Or _alwaysFetchRequestForProposal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _requestForProposal.ParticipatesInTransaction
					MyBase.Transaction.Add(_requestForProposal)
				End If
				_requestForProposal.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_requestForProposal.EntityFactoryToUse = entityFactoryToUse
				End If
				' RequestForProposal has a single related-entity slot, so Me alone limits the
				' fetch to this vendor, together with Filter.
				_requestForProposal.GetMultiManyToOne(Me, Filter)
				_requestForProposal.SuppressClearInGetMulti=False
				_alreadyFetchedRequestForProposal = true
			End If
			return _requestForProposal
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'RequestForProposal'. These settings will be taken into account
		''' when the property RequestForProposal is requested or GetMultiRequestForProposal is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersRequestForProposal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_requestForProposal.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_requestForProposal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a ServicePurchaseCollection object: ServicePurchaseCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the ServicePurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
			Return getMultiServicePurchase(forceFetch, _servicePurchase.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a ServicePurchaseCollection object: ServicePurchaseCollection(s) mapped on table 'ServicePurchase' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
			Return getMultiServicePurchase(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a ServicePurchaseCollection object: ServicePurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the ServicePurchaseCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
			Return GetMultiServicePurchase(forceFetch, _servicePurchase.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a ServicePurchaseCollection object: ServicePurchaseCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
			' Same load rule as the other relations.
			If ( Not _alreadyFetchedServicePurchase Or forceFetch Or _alwaysFetchServicePurchase) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _servicePurchase.ParticipatesInTransaction
					MyBase.Transaction.Add(_servicePurchase)
				End If
				_servicePurchase.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_servicePurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of two related-entity slots, the vendor relation for
				' ServicePurchase. The first slot stays Nothing, so it does not narrow the result.
				_servicePurchase.GetMultiManyToOne(Nothing, Me, Filter)
				_servicePurchase.SuppressClearInGetMulti=False
				_alreadyFetchedServicePurchase = true
			End If
			return _servicePurchase
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'ServicePurchase'. These settings will be taken into account
		''' when the property ServicePurchase is requested or GetMultiServicePurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersServicePurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_servicePurchase.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_servicePurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a VendorCreditMemoCollection object: VendorCreditMemoCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the VendorCreditMemoCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
			Return getMultiVendorCreditMemo(forceFetch, _vendorCreditMemo.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a VendorCreditMemoCollection object: VendorCreditMemoCollection(s) mapped on table 'VendorCreditMemo' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
			Return getMultiVendorCreditMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a VendorCreditMemoCollection object: VendorCreditMemoCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the VendorCreditMemoCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
			Return GetMultiVendorCreditMemo(forceFetch, _vendorCreditMemo.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a VendorCreditMemoCollection object: VendorCreditMemoCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
			' Same load rule as the other relations.
			If ( Not _alreadyFetchedVendorCreditMemo Or forceFetch Or _alwaysFetchVendorCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _vendorCreditMemo.ParticipatesInTransaction
					MyBase.Transaction.Add(_vendorCreditMemo)
				End If
				_vendorCreditMemo.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_vendorCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of two related-entity slots, the vendor relation for
				' VendorCreditMemo.
				_vendorCreditMemo.GetMultiManyToOne(Nothing, Me, Filter)
				_vendorCreditMemo.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCreditMemo = true
			End If
			return _vendorCreditMemo
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'VendorCreditMemo'. These settings will be taken into account
		''' when the property VendorCreditMemo is requested or GetMultiVendorCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersVendorCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_vendorCreditMemo.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_vendorCreditMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves a VendorDebitMemoCollection object: VendorDebitMemoCollection(s) via VendorId.</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the VendorDebitMemoCollection(s), otherwise these could be overwritten with the contents from db.</param>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return getMultiVendorDebitMemo(forceFetch, _vendorDebitMemo.EntityFactoryToUse, Nothing)
		End Function
	    
		''' <summary>Retrieves a VendorDebitMemoCollection object: VendorDebitMemoCollection(s) mapped on table 'VendorDebitMemo' via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return getMultiVendorDebitMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function 
	    
		''' <summary>Retrieves a VendorDebitMemoCollection object: VendorDebitMemoCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the VendorDebitMemoCollection(s), otherwise these could be overwritten with the contents from db.</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return GetMultiVendorDebitMemo(forceFetch, _vendorDebitMemo.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>Retrieves a VendorDebitMemoCollection object: VendorDebitMemoCollection(s) via VendorId</summary>
		''' <param name="forceFetch">if true it will discard any changes currently in the collection, otherwise these could be overwritten with the contents from the DB</param>
		''' <param name="entityFactoryToUse">EntityFactory to use when creating an entity</param>
		''' <param name="Filter">Optional filter to apply in the select query on the db</param>
		Public Overridable Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			' Same load rule as the other relations.
			If ( Not _alreadyFetchedVendorDebitMemo Or forceFetch Or _alwaysFetchVendorDebitMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				If Me.ParticipatesInTransaction AndAlso Not _vendorDebitMemo.ParticipatesInTransaction
					MyBase.Transaction.Add(_vendorDebitMemo)
				End If
				_vendorDebitMemo.SuppressClearInGetMulti=Not forceFetch
				' only set the factory if it's set
				If Not entityFactoryToUse Is Nothing
					_vendorDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits in the second of two related-entity slots, the vendor relation for
				' VendorDebitMemo.
				_vendorDebitMemo.GetMultiManyToOne(Nothing, Me, Filter)
				_vendorDebitMemo.SuppressClearInGetMulti=False
				_alreadyFetchedVendorDebitMemo = true
			End If
			return _vendorDebitMemo
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'VendorDebitMemo'. These settings will be taken into account
		''' when the property VendorDebitMemo is requested or GetMultiVendorDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return ( or 0 for no limitation ) when the next fetch is requested</param>
		''' <param name="sortClauses">expression for the sort order of the items returned on fetch. Specify sort expression Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersVendorDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection
			_vendorDebitMemo.SortClauses=sortClauses
			' Takes effect on the next fetch only. A value of 0 means no limit.
			_vendorDebitMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Uses the collection's current factory and no filter, and delegates to the three-argument
		''' overload.
		''' </summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function
		''' <summary>
		''' Uses the given factory and no filter. A Nothing factory is passed through to the
		''' three-argument overload as it is.
		''' </summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function
		''' <summary>
		''' Keeps the collection's current factory and adds only the filter to the vendor condition.
		''' </summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

#End Region
	
	End Class
End Namespace
