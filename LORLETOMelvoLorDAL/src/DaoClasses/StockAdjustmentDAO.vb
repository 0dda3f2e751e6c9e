Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

namespace DaoClasses
	''' <summary>
	''' DAO class for the table "StockAdjustment". Will contain the SelectMulti overloads and friends, but is also the class which is used for user-defined queries.</summary>
	Public Class StockAdjustmentDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' The parameterless constructor binds this DAO to the Access dynamic query engine, to
			' no inheritance hierarchy and to the StockAdjustment entity factory. Every query
			' built here is therefore generated for Access. The entity name string must name the
			' same entity that the factory creates.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "StockAdjustmentEntity", New StockAdjustmentEntityFactory())
		End Sub

		''' <summary> CTor. Accepts an inheritance info provider, dynamic query engine to use, the inheritance hierarchy type in which this instance is used, the objectname of the lowest entity
		''' in the inheritance chain the entityfactory to use for creating new entity objects (partially) filled with an resultset row retrieved through this dao instance. It will be used
		''' in the perform-query methods of the DaoBase class</summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' This constructor is Friend, so only code in this assembly can supply a different
			' query engine, hierarchy type or factory. All arguments go to DaoBase unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary> Performs the GetMulti query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled</param>
		''' <param name="Filter">Possible custom filter to apply together</param>
		''' <param name="warehouseInstance">An instance of a Warehouse related to entities of type 'StockAdjustmentEntity'</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
			 Filter As IPredicateExpression, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			' The factory is stored on the instance before the query runs because the base query
			' methods read it from there to build each fetched entity. It stays set for any later
			' call on the same DAO object.
			Me.EntityFactoryToUse = entityFactoryToUse
			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
			' If warehouseInstance is Nothing this filter is empty, so the results are not limited
			' to any warehouse. Only the caller's Filter, if one is given, restricts them then.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(warehouseInstance, fieldsInResultset)
			If Filter IsNot Nothing Then
				' The caller's Filter is joined with AND, so it can only narrow the warehouse
				' match and never widen it.
				selectFilter.AddWithAnd(Filter)
			End If
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in a new datatable all entities of type 'StockAdjustmentEntity', using the relations specified in the parameter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="selectFilter">Predicate expression for use as filter (where clauses) in the query</param>
		''' <param name="relations">RelationCollection with the relations to walk to create a (inner) join clause spec.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This overload returns plain rows in a new DataTable instead of entities. The
			' relations passed in become join clauses, so a row with no match on a joined table
			' drops out of the result.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in ToFill all entities of type 'StockAdjustmentEntity'  which are related via a relation of type 'm:n' with the passed in InventoryItemEntity. </summary>
		''' <remarks>Uses the RelationPredicateBucket member variable of the InventoryItemEntity to get the relations.</remarks>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage.</param>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled.</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem which is related to the entities of type 'StockAdjustmentEntity' which have to be retrieved.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockAdjustmentDetail(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, _
			 entityFactoryToUse As IEntityFactory, inventoryItemInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean	

			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
			dim relations as RelationCollection = New RelationCollection()
			' The alias "StockAdjustmentDetail_" names the detail table in this join. It must
			' equal the start alias of the next relation, or the two joins no longer connect.
			relations.Add(StockAdjustmentEntityBase.Relations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId, "StockAdjustmentDetail_")
			' The InventoryItem end gets an empty alias. This matches the filter below, which uses
			' an un-aliased InventoryItem field.
			relations.Add(StockAdjustmentDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockAdjustmentDetail_", string.Empty, JoinHint.None)
			dim filter as IPredicateExpression = new PredicateExpression()
			' No value is passed, so the comparison uses the value held in field 1 of
			' inventoryItemInstance. The instance must not be Nothing, because it is dereferenced
			' here, and it must already carry the value to match.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			' This overload pages the result. The overload below takes a prefetch path instead,
			' and its joins and filter must be kept in step with these.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in ToFill all entities of type 'StockAdjustmentEntity'  which are related via a relation of type 'm:n' with the passed in InventoryItemEntity. </summary>
		''' <remarks>Uses the RelationPredicateBucket member variable of the InventoryItemEntity to get the relations.</remarks>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage.</param>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled.</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem which is related to the entities of type 'StockAdjustmentEntity' which have to be retrieved.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaStockAdjustmentDetail(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, _
			 entityFactoryToUse As IEntityFactory, inventoryItemInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean	

			' This builds the same join and item filter as the paged overload, but related
			' entities are loaded through prefetchPathToUse and no paging is applied.
			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
			dim relations as RelationCollection = new RelationCollection()
			relations.Add(StockAdjustmentEntityBase.Relations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId, "StockAdjustmentDetail_")
			relations.Add(StockAdjustmentDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockAdjustmentDetail_", string.Empty, JoinHint.None)
			dim filter as IPredicateExpression = new PredicateExpression()
			' As in the paged overload, inventoryItemInstance must not be Nothing, and its field 1
			' supplies the compared value.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


	#Region "Custom DAO code"


	#End Region


		''' <summary> Performs the delete query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="warehouseInstance">An instance of a Warehouse related to entities of type 'StockAdjustmentEntity'</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>the amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, warehouseInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
			' If warehouseInstance is Nothing the filter is empty, so the delete is not limited to
			' any warehouse. The return value is the number of rows removed.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(warehouseInstance, fieldsInResultset)
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function


		''' <summary> Performs the update query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="entityWithNewValues">Entity objects which holds the new values which need to be updated</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <param name="warehouseInstance">An instance of a Warehouse related to entities of type 'StockAdjustmentEntity'</param>
		''' <returns>the amount of 'affected' or updated rows</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, warehouseInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
			' If warehouseInstance is Nothing the update is not limited to any warehouse. Values
			' from entityWithNewValues are written to every row that matches this filter.
			dim updateFilter as IPredicateExpression = createFilterUsingForeignKeys(warehouseInstance, fieldsInResultset)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, updateFilter)
		End Function

		''' <summary> Creates the connection to use to connect to the persistent storage.</summary>
		''' <param name="transactionToUse">The transaction to use.If not available, pass in Nothing</param>
		''' <returns>ready to use IDbConnection instance if transactionToUse is Nothing, otherwise transactionToUse.ConnectionToUse</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' When a transaction is given, its connection is used so the query runs inside that
			' transaction. Otherwise a new connection is made for this call.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary> Creates a new DataAdapter object and returns it. Used by D-List specific overloads</summary>
		''' <returns>Ready to use DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is only needed by the DataTable overloads.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary> Creates a predicate expression which should be used to create a relation between the fields of the relation of type m:1 between
		''' the entities Warehouse and StockAdjustment</summary>
		''' <param name="warehouseInstance">Warehouse instance to create a predicate for filtering StockAdjustment elements on</param>
		''' <param name="fieldsToReturn">The elementfields collection to create the predicate with</param>
		''' <returns>An IPredicateExpression instance, which is empty if warehouseInstance is null (that's possible) and filled if it's not null.</returns>
		Private Function createFilterUsingForeignKeys(warehouseInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' With Nothing the predicate stays empty, and callers treat that as "no warehouse
			' restriction".
			If warehouseInstance IsNot Nothing Then
				' The CType throws InvalidCastException if the instance is not a WarehouseEntity.
				' Ordinal 3 refers to a position in the StockAdjustment fields object, so it has
				' to follow any change in that field order.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, (CType(warehouseInstance, WarehouseEntity)).StrWarehouseId))
			End If

			Return toReturn
		End Function

	End Class
End namespace
