Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

	''' <summary>
	''' Data Access Object class for fetching and saving entities of type 'StockWaste'. 
	''' </summary>
	Public Class StockWasteDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' Uses the Access query engine with no inheritance hierarchy. The entity name string
			' and the factory must both refer to StockWaste.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "StockWasteEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.StockWasteEntityFactory())
		End Sub

		''' <summary>
		''' CTor, using the specified parameters, being a concrete inheritance super entity factory and the inherit HierarchyType.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine or
			' factory, for example from a derived DAO.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves multiple entities, with the filter given specified or all entities of the type specified if no filter is specified.</summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type. Object has to contain a physical connection to a database.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0, all items will be returned.</param>
		''' <param name="sortClauses">Sort clauses to sort the  resultset.</param>
		''' <param name="entityFactoryToUse">Factory to use to produce a single entity to add to the collection. </param>
		''' <param name="Filter">predicate expression used as the where clause</param>
		''' <param name="warehouseInstance">foreign key instance relating to field: "Warehouse" - default value is NULL.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' Assigned before the fetch so the rows are built by the caller's factory rather than
			' the constructor's.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteEntity)
			' Warehouse is the only foreign key filtered here. A Nothing warehouse adds no
			' predicate, so only the caller's Filter narrows the result.
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(warehouseInstance, _fields)
			If Filter IsNot Nothing Then
				' The caller's filter is ANDed onto the warehouse predicate, so it can only narrow
				' the result.
				_filter.AddWithAnd(Filter)
			End If
			' No relations are passed, so Filter must only reference StockWaste fields. Use the
			' methods below when a join to detail or item rows is needed.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, _filter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Creates the datatable for the entity and creates a predicate expression to filter out the entities to load. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the query result.</param>
		''' <param name="selectFilter">predicate expression which should be used as the where clause.</param>
		''' <param name="relations">The set of relations to walk to construct the required JOINs.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Passes straight through to the base. It returns rows in a DataTable rather than
			' entities and adds no warehouse filter of its own.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling StockWasteCollection object multiple StockWasteEntity objects, related to InventoryItemEntity by the relation: 
		''' StockWasteEntity.StockWasteDetail - InventoryItemEntity.InventoryItem
		''' </summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type. Object has to contain a physical connection to a database.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <param name="entityFactoryToUse">Factory to use to produce a single entity to add to the collection. </param>
		''' <param name="inventoryItemInstance">foreign key instance relating to field: "StockWaste_.StockWasteDetail - InventoryItem.InventoryItem".</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockWasteDetail(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteEntity)
			Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Joins StockWaste to its detail rows. The alias "StockWasteDetail_" names the detail
			' side of this join.
			_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.StockWasteEntityBase.Relations.StockWasteDetailEntityUsingStrStockWasteId, "StockWasteDetail_")
			' This join starts from the same "StockWasteDetail_" alias, so the path runs from
			' StockWaste through its detail rows to InventoryItem. Renaming one alias without the
			' other breaks the chain.
			_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockWasteDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The comparison value is taken from the passed item's field at position 1, so
			' inventoryItemInstance must not be Nothing. Reordering that entity's fields changes
			' what is compared.
			_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(inventoryItemInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' Calls the base GetMulti that accepts relations, so the joins above apply. pageNumber
			' and pageSize are passed through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in the calling StockWasteCollection object multiple StockWasteEntity objects, related to InventoryItemEntity by the relation: 
		''' StockWasteEntity.StockWasteDetail - InventoryItemEntity.InventoryItem
		''' </summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type. Object has to contain a physical connection to a database.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <param name="entityFactoryToUse">Factory to use to produce a single entity to add to the collection. </param>
		''' <param name="inventoryItemInstance">foreign key instance relating to field: "StockWaste_.StockWasteDetail - InventoryItem.InventoryItem".</param>
		''' <param name="prefetchPathToUse">Used to eager fetch entities related from this one. If not used, no prefetch will occur.</param>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockWasteDetail(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Same join and filter as the paged overload; only the last argument differs.
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteEntity)
			Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Both Adds must use the same "StockWasteDetail_" alias so the item join hangs off the
			' detail rows.
			_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.StockWasteEntityBase.Relations.StockWasteDetailEntityUsingStrStockWasteId, "StockWasteDetail_")
			_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockWasteDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same precondition as the paged overload: a Nothing inventoryItemInstance throws here
			' before any query runs.
			_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(inventoryItemInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' This overload takes a prefetch path instead of paging. Related entities can be
			' loaded eagerly, but the result is not paged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)

		End Function


		''' <summary>Deletes entities, using the filter given.</summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type.</param>
		''' <param name="warehouseInstance">foreign key instance relating to field: "Warehouse" - default value is NULL.</param>
		''' <returns>the amount of entities deleted</returns>
		Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer

			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteEntity)
			' Only the warehouse instance narrows the delete. With Nothing, no predicate is added
			' and nothing ties the delete to one warehouse.
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(warehouseInstance, _fields)
			Return MyBase.DeleteMulti(containingTransaction, _filter)

		End Function

		''' <summary>Updates entities by a single foreign key field using the filter given.</summary>
		''' <param name="entityWithNewValues">Entity with the new values.</param>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type.</param>
		''' <param name="warehouseInstance">foreign key instance relating to field: "Warehouse" - default value is NULL.</param>
		''' <returns>the amount of entities updated</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteEntity)
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(warehouseInstance, _fields)
			' Every row matching the warehouse filter receives the values of entityWithNewValues.
			' A Nothing warehouse leaves the filter without predicates.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, _filter)
		End Function


		''' <summary>
		''' Both hooks delegate to DbUtils, as in every DAO here, so connection and adapter
		''' selection is kept in one place.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Returns an empty expression when warehouseInstance is Nothing. Callers rely on getting
		''' an expression back, never Nothing.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()

			If (warehouseInstance IsNot Nothing) Then
				' StrWarehouseFromId is matched against the warehouse's StrWarehouseId. The instance
				' must be a WarehouseEntity or the cast throws InvalidCastException.
				_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(StockWasteFieldIndex.StrWarehouseFromId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(CType(warehouseInstance, WarehouseEntity).StrWarehouseId, String)))
			End If

			Return _filter
		End Function

	End Class
End Namespace
