Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for Entity: Pos. All CRUD actions which execute queries are defined here. 
	''' </summary>
	Public Class PosDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New ()
			' Builds the DAO on the Access DynamicQueryEngine, so every query from this class is
			' generated in the Access SQL dialect. InheritanceHierarchyType.None places Pos in no
			' inheritance hierarchy. The factory given here creates Pos entities unless a caller
			' supplies another.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "PosEntity", New PosEntityFactory())
		End Sub 'New

		''' <summary> CTor for inheritance</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can supply a different query engine, hierarchy
			' type or factory, for example a DAO for a type derived from Pos.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub 'New

		''' <summary>Fetches entities of type 'Pos' from the persistent storage using the filter specified. If no filter is specified, all entities are fetched.</summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. It also can be used to specify the TOP clause, to retrieve only TOP n objects if desired. Only used if toFetch.SelectFilter is empty. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <param name="Filter">Filter to limit the entities retrieved</param>
		''' <param name="customerInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate CustomerStrCustomerId_ToPred.</param>
		''' <param name="warehouseInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate WarehouseStrWarehouseId_ToPred.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function [GetMulti]( _
						ByVal containingTransaction As ITransaction, _
						ByVal collectionToFill As IEntityCollection, _
						ByVal maxNumberOfItemsToReturn As Int64, _
						ByVal sortClauses As ISortExpression, _
						ByVal entityFactoryToUse As IEntityFactory, _
						ByVal Filter As IPredicateExpression, _
						ByVal customerInstance As IEntity, _
						ByVal warehouseInstance As IEntity, _
						ByVal pageNumber As Integer, _
						ByVal pageSize As Integer) As Boolean

			' PerformGetMultiAction below takes no factory argument. The caller's factory must
			' therefore be placed on the base first, or the fetched entities would be built by
			' whatever factory the base already holds.
			MyBase.EntityFactoryToUse = entityFactoryToUse

			' This fields object only supplies field definitions for the foreign-key predicates.
			' It does not narrow the columns fetched.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			' A Nothing customer or warehouse adds no predicate. With both Nothing and no Filter,
			' the fetch has no restriction.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( customerInstance, warehouseInstance, fieldsToReturn)
			' The caller's filter is AND-ed after the foreign-key predicates, so it can only
			' narrow the result, never widen it.
			If Filter IsNot Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If
			' pageNumber and pageSize go to the base unchanged. Zero or negative values are not
			' checked here.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a DataTable the 'Pos'-entities which satisfy the filter and relations specified.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the returned resultset after the fetch. It also can be used to specify the TOP clause, to retrieve only TOP n objects if desired. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="selectFilter">The filter to apply for the fetch query, which determines which objects should be selected.</param>
		''' <param name="relations">The set of relations to walk to construct the total set of joins required to satisfy the filter.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>The requested resultset in a DataTable.</returns>
		Public Overridable Function [GetMultiAsDataTable]( _
						ByVal maxNumberOfItemsToReturn As Int64, _
						ByVal sortClauses As ISortExpression, _
						ByVal selectFilter As IPredicate, _
						ByVal relations As IRelationCollection, _
						ByVal pageNumber As Integer, _
						ByVal pageSize As Integer) As DataTable

			' Thin pass-through with no foreign-key filtering: selectFilter and relations alone
			' decide which rows are returned.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fetches entities of type 'Pos' from the persistent storage using a relation between Pos and InventoryItem.
		''' <br/><br/>Used for prefetch path elements.<br/><br/>Will return all entities related to the passed entity through the relation specified, using the
		''' filter and the TOP / sort clauses specified, if any. If no filter is specified, all Related entities are returned. </summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="InventoryItemInstance">Related entity selection</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMultiUsingInventoryItemCollectionViaPosdetail] ( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal inventoryItemInstance As IEntity, _
					ByVal pageNumber As Integer, _
				    ByVal pageSize As Integer) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Joins Pos to Posdetail under the alias "Posdetail_". The next line must reuse
			' exactly this alias so that its join starts from the same Posdetail instance rather
			' than a second copy.
			relations.Add(PosEntityBase.Relations.PosdetailEntityUsingStrPosid, "Posdetail_")
			' The Posdetail side reuses "Posdetail_". The InventoryItem side gets no alias
			' (String.Empty), which lets the unaliased predicate field below bind to it.
			relations.Add(PosdetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "Posdetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' inventoryItemInstance is dereferenced directly, so Nothing throws a
			' NullReferenceException. No value is given, so the predicate compares against the
			' current value of field index 1 of the passed entity, and that field must be filled
			' before the call. The index follows InventoryItem's field order; reordering those
			' fields silently changes the compared column.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))


			' Uses the base overload that takes relations plus paging. The join built above is
			' what ties the item filter to Pos rows.
			Return  GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Fetches entities of type 'Pos' from the persistent storage using a relation between Pos and InventoryItem.
		''' <br/><br/>Used for prefetch path elements.<br/><br/>Will return all entities related to the passed entity through the relation specified, using the
		''' filter and the TOP / sort clauses specified, if any. If no filter is specified, all Related entities are returned. </summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="InventoryItemInstance">Related entity selection</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <param name="prefetchPathToUse">Prefetch paths to use to specify which child or related entities to prefetch recursively.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMultiUsingInventoryItemCollectionViaPosdetail] ( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal inventoryItemInstance As IEntity, _
					ByVal prefetchPathToUse as IPrefetchPath) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			' Same joins, aliases and filter rules as the paged overload above, including the
			' requirement that inventoryItemInstance is not Nothing.
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PosEntityBase.Relations.PosdetailEntityUsingStrPosid, "Posdetail_")
			relations.Add(PosdetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "Posdetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))


			' This overload passes a prefetch path instead of page values, so no paging is
			' applied.
			Return  GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		''' <summary>Fetches entities of type 'Pos' from the persistent storage using a relation between Pos and PaymentType.
		''' <br/><br/>Used for prefetch path elements.<br/><br/>Will return all entities related to the passed entity through the relation specified, using the
		''' filter and the TOP / sort clauses specified, if any. If no filter is specified, all Related entities are returned. </summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="PaymentTypeInstance">Related entity selection</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMultiUsingPaymentTypeCollectionViaPospaymentDetail] ( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal paymentTypeInstance As IEntity, _
					ByVal pageNumber As Integer, _
				    ByVal pageSize As Integer) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Joins Pos to PospaymentDetail under the alias "PospaymentDetail_". The next line
			' must reuse this alias so that both joins go through the same payment-detail
			' instance.
			relations.Add(PosEntityBase.Relations.PospaymentDetailEntityUsingStrPosid, "PospaymentDetail_")
			' The PaymentType side is left unaliased so the predicate field below binds to it.
			relations.Add(PospaymentDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentMethodId, "PospaymentDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' paymentTypeInstance must not be Nothing. The predicate compares against the current
			' value of field index 0 of the passed entity, unlike index 1 for InventoryItem. Each
			' index follows its own entity's field order.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))


			Return  GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Fetches entities of type 'Pos' from the persistent storage using a relation between Pos and PaymentType.
		''' <br/><br/>Used for prefetch path elements.<br/><br/>Will return all entities related to the passed entity through the relation specified, using the
		''' filter and the TOP / sort clauses specified, if any. If no filter is specified, all Related entities are returned. </summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="PaymentTypeInstance">Related entity selection</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <param name="prefetchPathToUse">Prefetch paths to use to specify which child or related entities to prefetch recursively.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMultiUsingPaymentTypeCollectionViaPospaymentDetail] ( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal paymentTypeInstance As IEntity, _
					ByVal prefetchPathToUse as IPrefetchPath) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			' Same joins and filter rules as the paged overload above; only the final call
			' differs.
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PosEntityBase.Relations.PospaymentDetailEntityUsingStrPosid, "PospaymentDetail_")
			relations.Add(PospaymentDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentMethodId, "PospaymentDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))


			' Prefetch path instead of paging, so the whole matching set is fetched.
			Return  GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes multiple entities of type 'Pos' using a predicate filter expression</summary>
		''' <param name="containingTransaction">The transaction the delete is part of. Can be Nothing if the delete isn't part of a transaction</param>
		''' <param name="customerInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate CustomerStrCustomerId_ToPred.</param>
		''' <param name="warehouseInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate WarehouseStrWarehouseId_ToPred.</param>
		''' <returns>The number of deleted entities</returns>
		Public Function DeleteMulti( _
						ByVal containingTransaction As ITransaction, _
						ByVal customerInstance As IEntity, _
						ByVal warehouseInstance As IEntity) As Integer

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			' With both instances Nothing the filter is empty, so this delete has no customer or
			' warehouse restriction. When both are given, the two predicates are AND-ed.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( customerInstance, warehouseInstance, fieldsToReturn)

			' Returns the count reported by the base delete.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		''' <summary>Updates multiple entities of type 'Pos' using a predicate filter expression, with the values of new values taken from the entity passed in newValuesPrototypeEntity</summary>
		''' <param name="entityWithNewValues">Prototype entity to use for the new values for the entities to update</param>
		''' <param name="containingTransaction">The transaction the update is part of. Can be Nothing if the update isn't part of a transaction</param>
		''' <param name="customerInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate CustomerStrCustomerId_ToPred.</param>
		''' <param name="warehouseInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate WarehouseStrWarehouseId_ToPred.</param>
		''' <returns>The number of updated entities</returns>
		Public Function UpdateMulti( _
						ByVal entityWithNewValues As IEntity, _
						ByVal containingTransaction As ITransaction, _
						ByVal customerInstance As IEntity, _
						ByVal warehouseInstance As IEntity) As Integer

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
			' Same filter rules as DeleteMulti. If both instances are Nothing, no customer or
			' warehouse restriction limits which Pos rows receive the new values.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( customerInstance, warehouseInstance, fieldsToReturn)

			' The new values come from entityWithNewValues. The filter only chooses the rows.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function

		''' <summary>Determine the connection to use for the current action</summary>
		''' <param name="transactionToUse">Transaction to use (if any).</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' All three DAOs in this folder delegate connection and adapter creation to DbUtils,
			' so a change there affects all of them alike.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Creates the DataAdapter to use</summary>
		''' <returns>ready to use DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		
		''' <summary>Fills a predicateexpression using foreign key references in the fields to return of entity 'Pos'.</summary>
		''' <param name="customerInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate CustomerStrCustomerId_ToPred.</param>
		''' <param name="warehouseInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate WarehouseStrWarehouseId_ToPred.</param>
		''' <param name="fieldsToReturn">IEntityFields instance to use as collection to create the PredicateExpression to filter on.</param>
		Private Function CreateFilterUsingForeignKeys( _
				 ByVal customerInstance As IEntity, _
				 ByVal warehouseInstance As IEntity, _
				 ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
				 
				' Each predicate is added with Add, which AND-s it with those before it. If both
				' instances are Nothing, an empty expression is returned.
				Dim toReturn As IPredicateExpression = New PredicateExpression()
			If customerInstance IsNot Nothing Then
				' Compares Pos field index 3 with the customer's StrCustomerId. DirectCast throws
				' InvalidCastException unless the instance is a CustomerEntity or a subclass. The
				' index follows Pos field order.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3),ComparisonOperator.Equal, DirectCast(customerInstance, CustomerEntity).StrCustomerId))
			End If
			If warehouseInstance IsNot Nothing Then
				' Compares Pos field index 4 with StrWarehouseId. The instance must be a
				' WarehouseEntity, or DirectCast throws.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4),ComparisonOperator.Equal, DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If
			Return toReturn

		End Function
	End Class
End Namespace
