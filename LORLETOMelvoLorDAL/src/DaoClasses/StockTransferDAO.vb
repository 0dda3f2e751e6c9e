Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

namespace DaoClasses
	''' <summary>
	''' DAO class for the table "StockTransfer". Will contain the SelectMulti overloads and friends, but is also the class which is used for user-defined queries.</summary>
	Public Class StockTransferDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' The parameterless constructor binds this DAO to the Access dynamic query engine, to
			' no inheritance hierarchy and to the StockTransfer entity factory. The entity name
			' string must name the entity that the factory creates.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "StockTransferEntity", New StockTransferEntityFactory())
		End Sub

		''' <summary> CTor. Accepts an inheritance info provider, dynamic query engine to use, the inheritance hierarchy type in which this instance is used, the objectname of the lowest entity
		''' in the inheritance chain the entityfactory to use for creating new entity objects (partially) filled with an resultset row retrieved through this dao instance. It will be used
		''' in the perform-query methods of the DaoBase class</summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' This constructor is Friend, so only code in this assembly can choose another engine,
			' hierarchy type or factory. All arguments go to DaoBase unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary> Performs the GetMulti query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled</param>
		''' <param name="Filter">Possible custom filter to apply together</param>
		''' <param name="warehouseToInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <param name="warehouseFromInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
			 Filter As IPredicateExpression, warehouseToInstance As IEntity, warehouseFromInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			' The factory is stored on the instance before the query because the base query
			' methods use it to build each fetched entity. It remains set for later calls on this
			' DAO object.
			Me.EntityFactoryToUse = entityFactoryToUse
			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
			' The destination and source warehouse filters are independent and both optional. If
			' both are Nothing the transfers are not limited by warehouse at all.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(warehouseToInstance, warehouseFromInstance, fieldsInResultset)
			If Filter IsNot Nothing Then
				' The caller's Filter is joined with AND, so it narrows the warehouse match and
				' cannot widen it.
				selectFilter.AddWithAnd(Filter)
			End If
			' Paging is applied to the combined filter, so the page boundaries depend on both the
			' warehouse match and the caller's Filter.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in a new datatable all entities of type 'StockTransferEntity', using the relations specified in the parameter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="selectFilter">Predicate expression for use as filter (where clauses) in the query</param>
		''' <param name="relations">RelationCollection with the relations to walk to create a (inner) join clause spec.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This overload returns plain rows in a new DataTable. The relations given become
			' joins, so a transfer with no match on a joined table drops out.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in ToFill all entities of type 'StockTransferEntity'  which are related via a relation of type 'm:n' with the passed in InventoryItemEntity. </summary>
		''' <remarks>Uses the RelationPredicateBucket member variable of the InventoryItemEntity to get the relations.</remarks>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage.</param>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled.</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem which is related to the entities of type 'StockTransferEntity' which have to be retrieved.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockTransferDetail(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, _
			 entityFactoryToUse As IEntityFactory, inventoryItemInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean	

			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
			dim relations as RelationCollection = New RelationCollection()
			' The alias "StockTransferDetail_" names the detail table in this join. It must equal
			' the start alias of the next relation, or the two joins no longer link up.
			relations.Add(StockTransferEntityBase.Relations.StockTransferDetailEntityUsingStrStockTransferId, "StockTransferDetail_")
			' The InventoryItem end gets an empty alias. This matches the un-aliased InventoryItem
			' field used in the filter below.
			relations.Add(StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockTransferDetail_", string.Empty, JoinHint.None)
			dim filter as IPredicateExpression = new PredicateExpression()
			' No value is passed, so the comparison uses the value held in field 1 of
			' inventoryItemInstance. The instance must not be Nothing, because it is dereferenced
			' here, and it must already carry the value to match.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			' This overload pages the result. The prefetch overload below must keep the same joins
			' and filter.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in ToFill all entities of type 'StockTransferEntity'  which are related via a relation of type 'm:n' with the passed in InventoryItemEntity. </summary>
		''' <remarks>Uses the RelationPredicateBucket member variable of the InventoryItemEntity to get the relations.</remarks>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage.</param>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled.</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem which is related to the entities of type 'StockTransferEntity' which have to be retrieved.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockTransferDetail(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, _
			 entityFactoryToUse As IEntityFactory, inventoryItemInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean	

			' This builds the same join and item filter as the paged overload, but related
			' entities are loaded through prefetchPathToUse and no paging is applied.
			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
			dim relations as RelationCollection = new RelationCollection()
			relations.Add(StockTransferEntityBase.Relations.StockTransferDetailEntityUsingStrStockTransferId, "StockTransferDetail_")
			relations.Add(StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockTransferDetail_", string.Empty, JoinHint.None)
			dim filter as IPredicateExpression = new PredicateExpression()
			' inventoryItemInstance must not be Nothing here either, and its field 1 supplies the
			' compared value.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


	#Region "Custom DAO code"


	#End Region


		''' <summary> Performs the delete query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="warehouseToInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <param name="warehouseFromInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>the amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, warehouseToInstance As IEntity, warehouseFromInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
			' If both warehouses are Nothing the filter is empty, so the delete is not limited to
			' any warehouse. The return value is the number of rows removed.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(warehouseToInstance, warehouseFromInstance, fieldsInResultset)
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function


		''' <summary> Performs the update query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="entityWithNewValues">Entity objects which holds the new values which need to be updated</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <param name="warehouseToInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <param name="warehouseFromInstance">An instance of a Warehouse related to entities of type 'StockTransferEntity'</param>
		''' <returns>the amount of 'affected' or updated rows</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, warehouseToInstance As IEntity, warehouseFromInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
			' If both warehouses are Nothing every transfer row is a candidate for the update.
			' Values from entityWithNewValues are written to each matching row.
			dim updateFilter as IPredicateExpression = createFilterUsingForeignKeys(warehouseToInstance, warehouseFromInstance, fieldsInResultset)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, updateFilter)
		End Function

		''' <summary> Creates the connection to use to connect to the persistent storage.</summary>
		''' <param name="transactionToUse">The transaction to use.If not available, pass in Nothing</param>
		''' <returns>ready to use IDbConnection instance if transactionToUse is Nothing, otherwise transactionToUse.ConnectionToUse</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' A given transaction's connection is used so the query joins that transaction.
			' Otherwise a new connection is made for this call.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary> Creates a new DataAdapter object and returns it. Used by D-List specific overloads</summary>
		''' <returns>Ready to use DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is only needed by the DataTable overload.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary> Creates a predicate expression which should be used to create a relation between the fields of the relation of type m:1 between
		''' the entities Warehouse and StockTransfer</summary>
		''' <param name="warehouseToInstance">Warehouse instance to create a predicate for filtering StockTransfer elements on</param>
		''' <param name="warehouseFromInstance">Warehouse instance to create a predicate for filtering StockTransfer elements on</param>
		''' <param name="fieldsToReturn">The elementfields collection to create the predicate with</param>
		''' <returns>An IPredicateExpression instance, which is empty if warehouseToInstance or warehouseFromInstance are null (that's possible) and filled if they're not null.</returns>
		Private Function createFilterUsingForeignKeys(warehouseToInstance As IEntity, warehouseFromInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If warehouseToInstance IsNot Nothing Then
				' The destination warehouse is matched on ordinal 6 of the StockTransfer fields
				' object. Swapping it with the source ordinal below would swap the meaning of the
				' two parameters. The CType throws InvalidCastException for anything but a
				' WarehouseEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, (CType(warehouseToInstance, WarehouseEntity)).StrWarehouseId))
			End If

			If warehouseFromInstance IsNot Nothing Then
				' The source warehouse is matched on ordinal 5. PredicateExpression.Add joins it
				' with AND, so when both instances are given only transfers between that exact
				' pair are selected. For example, passing the same warehouse twice matches only
				' transfers whose source and destination are both that warehouse.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, (CType(warehouseFromInstance, WarehouseEntity)).StrWarehouseId))
			End If

			Return toReturn
		End Function

	End Class
End namespace
