Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase

		''' <summary>Returns a new List(Of IEntityCollection) with all the initialized member entity collections.</summary>
		''' <returns>New List instance with all the member entity collections of this entity (child & related).</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection)
			' A new list is built on each call. It holds the entity's own collection instances,
			' all 16 of them, so changes made through the list reach this entity's cached lists.
			Dim toReturn As System.Collections.Generic.List(Of IEntityCollection) = New System.Collections.Generic.List(Of IEntityCollection)()
			toReturn.Add(_assetPurchase)
			toReturn.Add(_assetWaste)
			toReturn.Add(_customerAssetSale)
			toReturn.Add(_customerDeliveryNote)
			toReturn.Add(_customerQuotation)
			toReturn.Add(_customerReturn)
			toReturn.Add(_customerSale)
			toReturn.Add(_inventoryStock)
			toReturn.Add(_pos)
			toReturn.Add(_purchase)
			toReturn.Add(_purchaseOrder)
			toReturn.Add(_purchaseReturn)
			toReturn.Add(_stockAdjustment)
			toReturn.Add(_stockTransferWarehouseTo)
			toReturn.Add(_stockTransferWarehouseFrom)
			toReturn.Add(_stockWaste)

			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strWarehouseId">PK value for Warehouse which data should be fetched into this Warehouse object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strWarehouseId As System.String) As Boolean
			' All FetchUsingPK overloads end in Fetch. Nothing for the prefetch path, context and
			' field list means only this entity's own row is read, with no related data
			' prefetched.
			Return FetchUsingPK(strWarehouseId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strWarehouseId">PK value for Warehouse which data should be fetched into this Warehouse object</param>
		''' <param name="prefetchPathToUse"> The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strWarehouseId As System.String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strWarehouseId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strWarehouseId">PK value for Warehouse which data should be fetched into this Warehouse object</param>
		''' <param name="prefetchPathToUse"> The prefetch path to use for this fetch</param>
		''' <param name="contextToUse"> The context to use for the fetch, which suppresses identity resolution.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strWarehouseId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			' With no field list passed, every field of the row is fetched.
			Return Fetch(strWarehouseId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strWarehouseId">PK value for Warehouse which data should be fetched into this Warehouse object</param>
		''' <param name="prefetchPathToUse"> The prefetch path to use for this fetch</param>
		''' <param name="contextToUse"> The context to use for the fetch, which suppresses identity resolution.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from the fetch. If null, no action is taken</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strWarehouseId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' With a field list, only the listed fields are read or skipped. Fields left out of
			' the fetch keep no loaded value.
			Return Fetch(strWarehouseId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage</summary>
		''' <returns>True if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The current in-memory value of StrWarehouseId is used as the key, so a key changed
			' since the last fetch is the one queried. No prefetch path is passed, and the
			' already-fetched flags are left alone, so cached related lists are not reloaded.
			Return Fetch(Me.StrWarehouseId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Tests the original field value for null if the field object is a nullable Field object, otherwise it returns false</summary>
		''' <param name="fieldIndex">Index of the field to test if its original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As WarehouseFieldIndex) As Boolean
			' The enum value is cast to its integer position in Fields, so it must be a valid
			' WarehouseFieldIndex member.
			Return DirectCast(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary> Tests the current field value for null if the field object is a nullable Field object, otherwise it returns false</summary>
		''' <param name="fieldIndex">Index of the field to test if its current value is NULL</param>
		''' <returns>true if the field's current value is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As WarehouseFieldIndex) As Boolean
			' This checks the value as it is now, including changes made in memory since the
			' fetch.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all related data objects and Lists of EntityRelation objects related to this Entity</summary>
		''' <returns>List of Relation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' A new WarehouseRelations object is built on each call, and the list is not cached
			' between calls.
			Return (New WarehouseRelations()).GetAllRelations()
		End Function

		''' <summary> Retrieves the related entities of type 'AssetPurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'AssetPurchaseEntity'</returns>
		Public Function GetMultiAssetPurchase(forceFetch As Boolean) As AssetPurchaseCollection
			' The collection's current factory is passed on, so the factory used for the last
			' fetch stays in effect.
			Return GetMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetPurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'AssetPurchaseEntity'</returns>
		Public Function GetMultiAssetPurchase(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AssetPurchaseCollection
			Return GetMultiAssetPurchase(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetPurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'AssetPurchaseEntity'</returns>
		Public Function GetMultiAssetPurchase(forceFetch As Boolean, filter As IPredicateExpression) As AssetPurchaseCollection
			' The extra filter is combined with the warehouse relation by the full overload. It
			' does not replace the warehouse restriction.
			Return GetMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetPurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'AssetPurchaseEntity'</returns>
		Public Overridable Function GetMultiAssetPurchase(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As AssetPurchaseCollection
			' A fetch runs when the list has never been loaded, when forceFetch is True, or when
			' AlwaysFetch is set. It never runs while the entity is being serialized or
			' deserialized, or in design mode. In those cases the cached collection comes back as
			' it is, which may be empty. The three operands joined by Or are plain Boolean values
			' with no side effects, so Or gives the same result as OrElse here.
			If ((Not _alreadyFetchedAssetPurchase) Or forceFetch Or _alwaysFetchAssetPurchase) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' Enlisting the collection makes the read run inside this entity's transaction.
				' The ParticipatesInTransaction check keeps the collection from being added to the
				' transaction twice.
				If Me.ParticipatesInTransaction AndAlso Not _assetPurchase.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetPurchase)
				End If
				' When forceFetch is False the collection is not cleared before the query, so
				' entities already in it stay and the fetched rows are added. When forceFetch is
				' True the collection is cleared first, and unsaved changes to the loaded entities
				' are lost.
				_assetPurchase.SuppressClearInGetMulti=Not forceFetch
				' A Nothing factory keeps the one already set on the collection. The shorter
				' overloads pass the collection's own factory, so they change nothing here.
				If (entityFactoryToUse IsNot Nothing) Then
					_assetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' Each argument position of GetMultiManyToOne stands for one many-to-one relation
				' of the target entity. Passing Me limits the rows to this warehouse, and Nothing
				' leaves that relation unfiltered. Me must stay in the warehouse position: here it
				' is third of four, before the extra filter.
				_assetPurchase.GetMultiManyToOne(Nothing, Nothing, Me, filter)
				' This reset must come after the fetch, so that later direct GetMulti calls on the
				' shared collection clear it as usual.
				_assetPurchase.SuppressClearInGetMulti=False
				' The flag is set only after the query returns. If GetMultiManyToOne throws, the
				' flag stays False and the next call tries again.
				_alreadyFetchedAssetPurchase = True
			End If
			' The same collection instance is returned on every call. A caller holding it sees the
			' contents replaced or extended by later fetches.
			Return _assetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AssetPurchase'. These settings will be taken into account
		''' when the property AssetPurchase is requested or GetMultiAssetPurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersAssetPurchase(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_assetPurchase.SortClauses = sortClauses
			' Sort clauses and the row limit are stored on the collection and apply only to the
			' next fetch. A list that is already loaded is not re-sorted or trimmed until
			' forceFetch or AlwaysFetch causes a new query.
			_assetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'AssetWasteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'AssetWasteEntity'</returns>
		Public Function GetMultiAssetWaste(forceFetch As Boolean) As AssetWasteCollection
			Return GetMultiAssetWaste(forceFetch, _assetWaste.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetWasteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'AssetWasteEntity'</returns>
		Public Function GetMultiAssetWaste(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AssetWasteCollection
			Return GetMultiAssetWaste(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetWasteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'AssetWasteEntity'</returns>
		Public Function GetMultiAssetWaste(forceFetch As Boolean, filter As IPredicateExpression) As AssetWasteCollection
			Return GetMultiAssetWaste(forceFetch, _assetWaste.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'AssetWasteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'AssetWasteEntity'</returns>
		Public Overridable Function GetMultiAssetWaste(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As AssetWasteCollection
			' Same rules as GetMultiAssetPurchase: load once, or reload on forceFetch or
			' AlwaysFetch, and never during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedAssetWaste) Or forceFetch Or _alwaysFetchAssetWaste) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _assetWaste.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetWaste)
				End If
				' With forceFetch False, existing entities stay in the collection. With forceFetch
				' True, it is cleared first.
				_assetWaste.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_assetWaste.EntityFactoryToUse = entityFactoryToUse
				End If
				' AssetWaste has a single many-to-one argument here, so Me is the only relation
				' argument before the filter.
				_assetWaste.GetMultiManyToOne(Me, filter)
				_assetWaste.SuppressClearInGetMulti=False
				' This is set only after a successful query, so an exception leaves the list
				' marked unloaded.
				_alreadyFetchedAssetWaste = True
			End If
			Return _assetWaste
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AssetWaste'. These settings will be taken into account
		''' when the property AssetWaste is requested or GetMultiAssetWaste is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersAssetWaste(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_assetWaste.SortClauses = sortClauses
			' This takes effect on the next fetch of AssetWaste, not on a list that is already
			' loaded.
			_assetWaste.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'CustomerAssetSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'CustomerAssetSaleEntity'</returns>
		Public Function GetMultiCustomerAssetSale(forceFetch As Boolean) As CustomerAssetSaleCollection
			Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerAssetSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'CustomerAssetSaleEntity'</returns>
		Public Function GetMultiCustomerAssetSale(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerAssetSaleCollection
			Return GetMultiCustomerAssetSale(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerAssetSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerAssetSaleEntity'</returns>
		Public Function GetMultiCustomerAssetSale(forceFetch As Boolean, filter As IPredicateExpression) As CustomerAssetSaleCollection
			Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerAssetSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerAssetSaleEntity'</returns>
		Public Overridable Function GetMultiCustomerAssetSale(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As CustomerAssetSaleCollection
			' Same fetch conditions as the other related lists. A serializing, deserializing or
			' design-time entity returns the cached collection untouched.
			If ((Not _alreadyFetchedCustomerAssetSale) Or forceFetch Or _alwaysFetchCustomerAssetSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _customerAssetSale.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerAssetSale)
				End If
				_customerAssetSale.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is fourth of four relation arguments here, so only the warehouse relation is
				' filtered.
				_customerAssetSale.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, filter)
				_customerAssetSale.SuppressClearInGetMulti=False
				' This is reached only when the query did not throw.
				_alreadyFetchedCustomerAssetSale = True
			End If
			Return _customerAssetSale
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerAssetSale'. These settings will be taken into account
		''' when the property CustomerAssetSale is requested or GetMultiCustomerAssetSale is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerAssetSale(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_customerAssetSale.SortClauses = sortClauses
			' This applies to the next CustomerAssetSale fetch only.
			_customerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'CustomerDeliveryNoteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'CustomerDeliveryNoteEntity'</returns>
		Public Function GetMultiCustomerDeliveryNote(forceFetch As Boolean) As CustomerDeliveryNoteCollection
			Return GetMultiCustomerDeliveryNote(forceFetch, _customerDeliveryNote.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerDeliveryNoteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'CustomerDeliveryNoteEntity'</returns>
		Public Function GetMultiCustomerDeliveryNote(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerDeliveryNoteCollection
			Return GetMultiCustomerDeliveryNote(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerDeliveryNoteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerDeliveryNoteEntity'</returns>
		Public Function GetMultiCustomerDeliveryNote(forceFetch As Boolean, filter As IPredicateExpression) As CustomerDeliveryNoteCollection
			Return GetMultiCustomerDeliveryNote(forceFetch, _customerDeliveryNote.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerDeliveryNoteEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerDeliveryNoteEntity'</returns>
		Public Overridable Function GetMultiCustomerDeliveryNote(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As CustomerDeliveryNoteCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedCustomerDeliveryNote) Or forceFetch Or _alwaysFetchCustomerDeliveryNote) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _customerDeliveryNote.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerDeliveryNote)
				End If
				_customerDeliveryNote.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerDeliveryNote.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is second of two relation arguments, so the first relation is left
				' unfiltered.
				_customerDeliveryNote.GetMultiManyToOne(Nothing, Me, filter)
				_customerDeliveryNote.SuppressClearInGetMulti=False
				_alreadyFetchedCustomerDeliveryNote = True
			End If
			Return _customerDeliveryNote
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerDeliveryNote'. These settings will be taken into account
		''' when the property CustomerDeliveryNote is requested or GetMultiCustomerDeliveryNote is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerDeliveryNote(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_customerDeliveryNote.SortClauses = sortClauses
			' This applies to the next CustomerDeliveryNote fetch only.
			_customerDeliveryNote.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'CustomerQuotationEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'CustomerQuotationEntity'</returns>
		Public Function GetMultiCustomerQuotation(forceFetch As Boolean) As CustomerQuotationCollection
			Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerQuotationEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'CustomerQuotationEntity'</returns>
		Public Function GetMultiCustomerQuotation(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerQuotationCollection
			Return GetMultiCustomerQuotation(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerQuotationEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerQuotationEntity'</returns>
		Public Function GetMultiCustomerQuotation(forceFetch As Boolean, filter As IPredicateExpression) As CustomerQuotationCollection
			Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerQuotationEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerQuotationEntity'</returns>
		Public Overridable Function GetMultiCustomerQuotation(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As CustomerQuotationCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedCustomerQuotation) Or forceFetch Or _alwaysFetchCustomerQuotation) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _customerQuotation.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerQuotation)
				End If
				_customerQuotation.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerQuotation.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is third of three relation arguments here.
				_customerQuotation.GetMultiManyToOne(Nothing, Nothing, Me, filter)
				_customerQuotation.SuppressClearInGetMulti=False
				_alreadyFetchedCustomerQuotation = True
			End If
			Return _customerQuotation
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerQuotation'. These settings will be taken into account
		''' when the property CustomerQuotation is requested or GetMultiCustomerQuotation is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerQuotation(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_customerQuotation.SortClauses = sortClauses
			' This applies to the next CustomerQuotation fetch only.
			_customerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'CustomerReturnEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'CustomerReturnEntity'</returns>
		Public Function GetMultiCustomerReturn(forceFetch As Boolean) As CustomerReturnCollection
			Return GetMultiCustomerReturn(forceFetch, _customerReturn.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerReturnEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'CustomerReturnEntity'</returns>
		Public Function GetMultiCustomerReturn(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerReturnCollection
			Return GetMultiCustomerReturn(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerReturnEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerReturnEntity'</returns>
		Public Function GetMultiCustomerReturn(forceFetch As Boolean, filter As IPredicateExpression) As CustomerReturnCollection
			Return GetMultiCustomerReturn(forceFetch, _customerReturn.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerReturnEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerReturnEntity'</returns>
		Public Overridable Function GetMultiCustomerReturn(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As CustomerReturnCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedCustomerReturn) Or forceFetch Or _alwaysFetchCustomerReturn) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _customerReturn.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerReturn)
				End If
				_customerReturn.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is second of two relation arguments here.
				_customerReturn.GetMultiManyToOne(Nothing, Me, filter)
				_customerReturn.SuppressClearInGetMulti=False
				_alreadyFetchedCustomerReturn = True
			End If
			Return _customerReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerReturn'. These settings will be taken into account
		''' when the property CustomerReturn is requested or GetMultiCustomerReturn is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerReturn(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_customerReturn.SortClauses = sortClauses
			' This applies to the next CustomerReturn fetch only.
			_customerReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'CustomerSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'CustomerSaleEntity'</returns>
		Public Function GetMultiCustomerSale(forceFetch As Boolean) As CustomerSaleCollection
			Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'CustomerSaleEntity'</returns>
		Public Function GetMultiCustomerSale(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerSaleCollection
			Return GetMultiCustomerSale(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerSaleEntity'</returns>
		Public Function GetMultiCustomerSale(forceFetch As Boolean, filter As IPredicateExpression) As CustomerSaleCollection
			Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'CustomerSaleEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'CustomerSaleEntity'</returns>
		Public Overridable Function GetMultiCustomerSale(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As CustomerSaleCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedCustomerSale) Or forceFetch Or _alwaysFetchCustomerSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _customerSale.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerSale)
				End If
				_customerSale.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is fourth of four relation arguments here, matching the CustomerAssetSale
				' layout.
				_customerSale.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, filter)
				_customerSale.SuppressClearInGetMulti=False
				_alreadyFetchedCustomerSale = True
			End If
			Return _customerSale
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerSale'. These settings will be taken into account
		''' when the property CustomerSale is requested or GetMultiCustomerSale is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerSale(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_customerSale.SortClauses = sortClauses
			' This applies to the next CustomerSale fetch only.
			_customerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'InventoryStockEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'InventoryStockEntity'</returns>
		Public Function GetMultiInventoryStock(forceFetch As Boolean) As InventoryStockCollection
			Return GetMultiInventoryStock(forceFetch, _inventoryStock.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'InventoryStockEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'InventoryStockEntity'</returns>
		Public Function GetMultiInventoryStock(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As InventoryStockCollection
			Return GetMultiInventoryStock(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'InventoryStockEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'InventoryStockEntity'</returns>
		Public Function GetMultiInventoryStock(forceFetch As Boolean, filter As IPredicateExpression) As InventoryStockCollection
			Return GetMultiInventoryStock(forceFetch, _inventoryStock.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'InventoryStockEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'InventoryStockEntity'</returns>
		Public Overridable Function GetMultiInventoryStock(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As InventoryStockCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedInventoryStock) Or forceFetch Or _alwaysFetchInventoryStock) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _inventoryStock.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryStock)
				End If
				_inventoryStock.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_inventoryStock.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is second of two relation arguments here.
				_inventoryStock.GetMultiManyToOne(Nothing, Me, filter)
				_inventoryStock.SuppressClearInGetMulti=False
				_alreadyFetchedInventoryStock = True
			End If
			Return _inventoryStock
		End Function

		''' <summary> Sets the collection parameters for the collection for 'InventoryStock'. These settings will be taken into account
		''' when the property InventoryStock is requested or GetMultiInventoryStock is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersInventoryStock(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_inventoryStock.SortClauses = sortClauses
			' This applies to the next InventoryStock fetch only.
			_inventoryStock.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'PosEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'PosEntity'</returns>
		Public Function GetMultiPos(forceFetch As Boolean) As PosCollection
			Return GetMultiPos(forceFetch, _pos.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PosEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'PosEntity'</returns>
		Public Function GetMultiPos(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PosCollection
			Return GetMultiPos(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PosEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'PosEntity'</returns>
		Public Function GetMultiPos(forceFetch As Boolean, filter As IPredicateExpression) As PosCollection
			Return GetMultiPos(forceFetch, _pos.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves the related entities of type 'PosEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'PosEntity'</returns>
		Public Overridable Function GetMultiPos(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, filter As IPredicateExpression) As PosCollection
			' Same fetch conditions as the other related lists.
			If ((Not _alreadyFetchedPos) Or forceFetch Or _alwaysFetchPos) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _pos.ParticipatesInTransaction Then
					Me.Transaction.Add(_pos)
				End If
				_pos.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_pos.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is second of two relation arguments here.
				_pos.GetMultiManyToOne(Nothing, Me, filter)
				_pos.SuppressClearInGetMulti=False
				_alreadyFetchedPos = True
			End If
			Return _pos
		End Function

		''' <summary> Sets the collection parameters for the collection for 'Pos'. These settings will be taken into account
		''' when the property Pos is requested or GetMultiPos is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersPos(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the sort clauses
			_pos.SortClauses = sortClauses
			' This applies to the next Pos fetch only.
			_pos.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entities of type 'PurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <returns> A collection with the related entities of type 'PurchaseEntity'</returns>
		Public Function GetMultiPurchase(forceFetch As Boolean) As PurchaseCollection
			' The collection's current factory is passed on, so the factory stays unchanged unless
			' a caller supplies another one.
			Return GetMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse"> The EntityFactory to use to create the objects which will be contained in the collection returned.</param>
		''' <returns> A collection with the related entities of type 'PurchaseEntity'</returns>
		Public Function GetMultiPurchase(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PurchaseCollection
			Return GetMultiPurchase(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseEntity', using a relation of type '1:n', returning a collection with the related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data and will refetch the collection from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns> A collection with the related entities of type 'PurchaseEntity'</returns>
		Public Function GetMultiPurchase(forceFetch As Boolean, filter As IPredicateExpression) As PurchaseCollection
			Return GetMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, filter)
		End Function

	End Class
End Namespace
