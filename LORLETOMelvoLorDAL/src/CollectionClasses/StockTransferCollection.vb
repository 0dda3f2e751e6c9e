Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	
	''' <summary>
	''' Collection of persistent/non-persistent entities of type 'StockTransferEntity'. These lists are used to fetch multiple instances of 'StockTransferEntity' objects from the persistent storage as well as used as a return value of custom methods.<br/>
    ''' 
	''' </summary>
	<Serializable()> _
    Public Class StockTransferCollection
        Inherits EntityCollectionBase(Of StockTransferEntity)
		
#Region "Class Member Declarations"

#End Region

		''' <summary> CTor</summary>
        Public Sub New()
            ' The factory decides which entity class fetched rows become. This one produces
            ' StockTransferEntity.
            MyBase.new(New StockTransferEntityFactory())

        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="initialContents">The initial contents of this collection.</param>
        ''' <remarks>Used by advanced collection classes.</remarks>
        Public Sub New(ByVal initialContents As Generic.IList(Of StockTransferEntity))
            ' In VB the base constructor call has to be the first statement, so the factory is set
            ' before AddRange adds the initial entities.
            MyBase.new(New StockTransferEntityFactory())

            ' Entities are added as given. An empty list leaves the collection empty.
            AddRange(initialContents)
        End Sub

        ''' <summary>
        ''' CTor
        ''' </summary>
        ''' <remarks>Only useful in entity inheritence scenarios, when the collection has to know to which
        ''' factory it should forward its calls to.</remarks>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' This factory is later handed to every DAO fetch as EntityFactoryToUse, so it
            ' determines the entity class of the rows.
            MyBase.new(entityFactoryToUse)

        End Sub


#Region "Class Property Declarations"

#End Region

        ''' <summary> Protected CTor for deserialization</summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                  ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The class is marked Serializable, so this constructor is needed. All state
            ' restoration is left to the base class.
            MyBase.New(info, context)

        End Sub




#Region "Custom Methods"

		''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		Public Overloads Function GetMultiManyToOne(ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity) As Boolean

            ' The collection's own MaxNumberOfItemsToReturn and SortClauses are used. No extra
            ' filter is applied, and page values of 0 mean no paging.
            Return GetMultiManyToOne(warehouseToInstance, warehouseFromInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		Public Overloads Function GetMultiManyToOne(ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

            ' The caller's Filter is used with the collection's limit and sort, and without
            ' paging.
            Return GetMultiManyToOne(warehouseToInstance, warehouseFromInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
		''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
		Public Overloads Function GetMultiManyToOne(ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

            ' Page values of 0 keep this overload unpaged.
            Return GetMultiManyToOne(warehouseToInstance, warehouseFromInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
		''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
		''' <param name="pageNumber">Page number to retrieve. PageNumber should be >=1. When a PageNumber is passed, PageSize has to be > 0 as well. When excluded, no paging is applied.</param>
		''' <param name="pageSize">Page size of the page to retrieve. Has to be > 0. When a pageSize is passed, the pageNumber has to be passed as well. When excluded, no paging is applied</param>
		Public Overloads Overridable Function GetMultiManyToOne(ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' A relation filter is needed only when at least one of the two warehouses is given.
			' For example, warehouseToInstance set and warehouseFromInstance Nothing gives True,
			' and the DAO then receives Nothing for the source side.
			Dim useAnyFilter As Boolean = False
            useAnyFilter = useAnyFilter Or warehouseToInstance IsNot Nothing
            useAnyFilter = useAnyFilter Or warehouseFromInstance IsNot Nothing
            ' With both warehouses Nothing, the call turns into a plain GetMulti that uses only
            ' Filter, the size limit, the sort and the page values. No relation is involved.
            If Not useAnyFilter Then
				' No filters apply. Do not use a filter factory in that case. 
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

            ' Clearing has to happen before the DAO call, because the DAO fills Me. With
            ' SuppressClearInGetMulti set, fetched entities are added after those already held, so
            ' the same row can appear twice if fetched again.
            If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDAO = DAOFactory.CreateStockTransferDAO()

            ' Passing Me.Transaction lets the fetch take part in a transaction started on this
            ' collection. EntityFactoryToUse decides which entity class each row becomes, which
            ' matters when the factory from the third constructor is in use.
            Return thisDAO.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, warehouseToInstance, warehouseFromInstance, pageNumber, pageSize)

		End Function

		''' <summary>Deletes in the database all entities of type 'StockTransfer' which are related via a relation of type 'ManyToOne' with the passed in EntityEntity. Uses the current transaction if set.</summary>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse </param>
		''' <returns>The number of rows deleted in the persistent storage due to this call</returns>
		Public Function DeleteMultiManyToOne(ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity) As Integer

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDAO = DAOFactory.CreateStockTransferDAO()
			
            ' Only Me.Transaction is passed, not Me, so entities already loaded in this collection
            ' stay in memory after their rows are deleted. There is no shortcut here for both
            ' warehouses being Nothing; both are handed to the DAO unchanged. The result is the
            ' row count the DAO reports.
            Return thisDAO.DeleteMulti(Me.Transaction, warehouseToInstance, warehouseFromInstance)

		End Function


		''' <summary>Updates in the database all entities of type 'StockTransfer'. Setting of fields is taken from entityWithNewValues, filtering is done with filterBucket, which also contains the related entity to update in the database.</summary>
		''' <param name="entityWithNewValues">Entity of the same type as the collection, with new values set in the fields/properties for the entities of this collection.</param>
		''' <param name="warehouseToInstance">EntityEntity on the one-side of the relation, of type: Warehouse</param>
		''' <param name="warehouseFromInstance">EntityEntity on the one-side of the relation, of type: Warehouse</param>
		''' <returns>The number of rows affected.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As StockTransferEntity, ByVal warehouseToInstance As IEntity, ByVal warehouseFromInstance As IEntity) As Integer

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDAO = DAOFactory.CreateStockTransferDAO()
			
            ' entityWithNewValues supplies the values to write. As with DeleteMultiManyToOne, the
            ' collection itself is not passed, so entities it already holds keep their old values
            ' in memory.
            Return thisDAO.UpdateMulti(entityWithNewValues, Me.Transaction, warehouseToInstance, warehouseFromInstance)

		End Function

		
        ''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via the relations of type 'ManyToMany' with the passed in EntityEntity, using the InventoryItem entity collection StockTransferDetail.</summary>
        ''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
        ''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
        Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(ByVal inventoryItemInstance As IEntity) As Boolean

            ' The collection's limit and sort are used, and page values of 0 select an unpaged
            ' fetch.
            Return GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via the relations of type 'ManyToMany' with the passed in EntityEntity, using the InventoryItem entity collection StockTransferDetail.</summary>
        ''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
        ''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
        ''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
        Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Page values of 0 give an unpaged fetch.
            Return GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via the relations of type 'ManyToMany' with the passed in EntityEntity, using the InventoryItem entity collection StockTransferDetail.</summary>
        ''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
        ''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
        ''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
        ''' <param name="pageNumber">Page number to retrieve. PageNumber should be >=1. When a PageNumber is passed, PageSize has to be > 0 as well. When excluded, no paging is applied.</param>
        ''' <param name="pageSize">Page size of the page to retrieve. Has to be > 0. When a pageSize is passed, the pageNumber has to be passed as well. When excluded, no paging is applied</param>
        Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            ' Clearing must precede the DAO call that fills Me. Unlike GetMultiManyToOne, this
            ' method has no shortcut for inventoryItemInstance being Nothing; the value goes to
            ' the DAO as it is.
            If Not Me.SuppressClearInGetMulti Then Me.Clear()

            Dim dao As StockTransferDAO = DAOFactory.CreateStockTransferDAO()
            ' Page number and size are passed through unchanged. With both at 0, the result is not
            ' paged.
            Return dao.GetMultiUsingInventoryItemCollectionViaStockTransferDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via the relations of type 'ManyToMany' with the passed in EntityEntity, using the InventoryItem entity collection StockTransferDetail.</summary>
        ''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
        ''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
        ''' <param name="prefetchPathToUse">The path to include for eager loading of related entities.</param>
        Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            ' This overload leads to the prefetch variant, which takes no page values. A prefetch
            ' path and paging therefore cannot be combined through these methods.
            Return GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this StockTransferCollection all StockTransferEntity objects which are related via the relations of type 'ManyToMany' with the passed in EntityEntity, using the InventoryItem entity collection StockTransferDetail.</summary>
        ''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
        ''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
        ''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
        ''' <param name="prefetchPathToUse">The path to include for eager loading of related entities.</param>
        Public Overridable Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockTransferDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            ' The clear must happen before the fetch, for the same reason as in the paged variant.
            If Not Me.SuppressClearInGetMulti Then Me.Clear()

            Dim dao As StockTransferDAO = DAOFactory.CreateStockTransferDAO()
            ' The prefetch path goes to the DAO together with the fetch, so related entities are
            ' loaded along with the transfers in the same call.
            Return dao.GetMultiUsingInventoryItemCollectionViaStockTransferDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
        End Function


		''' <summary>Gets all data in the database for the entity type of the collection and collects it in a DataTable. Be cautious to pass along large selection filters, as well 
		''' as limiting the requested fields, relations etc.</summary>
		''' <param name="selectFilter">The filter predicate containing the filtering which will be used to perform the retrieval. Used e.g. in the .Where() clause.</param>
		''' <param name="maxNumberOfItemsToReturn">indicates the maximum number of rows that will be returned.</param>
		''' <param name="sortClauses">Expression resulting in a sort operator, to sort the returned results. Can be Nothing.</param>
		''' <remarks>If a filter is passed containing parameters, those can be given in the variable parameters collection passed along with the expression serie. 
		''' If null is passed, no variable parameters are present.</remarks>
		''' <returns>a datatable with the requested data.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable

			' No joins are added and no paging is applied: relations is Nothing and both page
			' values are 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets all data in the database for the entity type of the collection and collects it in a DataTable. Be cautious to pass along large selection filters, as well 
		''' as limiting the requested fields, relations etc.</summary>
		''' <param name="selectFilter">The filter predicate containing the filtering which will be used to perform the retrieval. Used e.g. in the .Where() clause.</param>
		''' <param name="maxNumberOfItemsToReturn">indicates the maximum number of rows that will be returned.</param>
		''' <param name="sortClauses">Expression resulting in a sort operator, to sort the returned results. Can be Nothing.</param>
		''' <param name="relations">RelationCollection to use for joins to perform. If Nothing is supplied, the first part of the elements to select must be Enums of type with the 
		''' entity name as enum type name and the entity fields as field names, for every element, e.g. EntityType.Field. This string will then be translated into the 
		''' EntityType and EntityTypeFields.</param>
		''' <remarks>If a filter is passed containing parameters, those can be given in the variable parameters collection passed along with the expression serie. 
		''' If null is passed, no variable parameters are present.</remarks>
		''' <returns>a datatable with the requested data.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable

			' Both page values are 0, so the whole filtered set is returned, capped only by
			' maxNumberOfItemsToReturn.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Gets all data in the database for the entity type of the collection and collects it in a DataTable. Be cautious to pass along large selection filters, as well 
		''' as limiting the requested fields, relations etc.</summary>
		''' <param name="selectFilter">The filter predicate containing the filtering which will be used to perform the retrieval. Used e.g. in the .Where() clause.</param>
		''' <param name="sortClauses">Expression resulting in a sort operator, to sort the returned results. Can be Nothing.</param>
		''' <param name="relations">RelationCollection to use for joins to perform. If Nothing is supplied, the first part of the elements to select must be Enums of type with the 
		''' entity name as enum type name and the entity fields as field names, for every element, e.g. EntityType.Field. This string will then be translated into the 
		''' EntityType and EntityTypeFields.</param>
		''' <param name="pageNumber">Page number to retrieve. PageNumber should be >=1. When a PageNumber is passed, PageSize has to be > 0 as well. When excluded, no paging is applied.</param>
		''' <param name="pageSize">Page size of the page to retrieve. Has to be > 0. When a pageSize is passed, the pageNumber has to be passed as well. When excluded, no paging is applied</param>
		''' <param name="maxNumberOfItemsToReturn">indicates the maximum number of rows that will be returned.</param>
		''' <remarks>If a filter is passed containing parameters, those can be given in the variable parameters collection passed along with the expression serie. 
		''' If null is passed, no variable parameters are present.</remarks>
		''' <returns>a datatable with the requested data.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao as StockTransferDAO = DAOFactory.CreateStockTransferDAO()
			' The DAO takes its arguments in a different order from this method: the size limit
			' and sort come before the filter, then the relations and page values. Keep that order
			' when editing the call. Because this method is Shared, no Transaction is passed, so
			' the read does not take part in any collection's transaction.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

			' Not using a predicate filter, not using an expression to execute on the DB, not using a GroupByClause
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="expressionToExecute">The expression to execute on the database, other than the field. Can be used to supply aggregates other functions than the hard-coded set in AggregateFunction, e.g.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object

			' Not using a predicate filter, not using a GroupByClause
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="expressionToExecute">The expression to execute on the database, other than the field. Can be used to supply aggregates other functions than the hard-coded set in AggregateFunction, e.g.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <param name="Filter">Predicate filter expression, used to filter the objects to load in the collection</param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object

			' not using a GroupByClause
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="expressionToExecute">The expression to execute on the database, other than the field. Can be used to supply aggregates other functions than the hard-coded set in AggregateFunction, e.g.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <param name="Filter">Predicate filter expression, used to filter the objects to load in the collection</param>
		''' <param name="groupByClause">Allows to group the results of the scalar query on the columns specified. Pass in an empty (but not Nothing) IGroupByCollection to get no grouping.</param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object

			' relations is Nothing here, so no joins are added to the scalar query.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
			
		End Function

		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="expressionToExecute">The expression to execute on the database, other than the field. Can be used to supply aggregates other functions than the hard-coded set in AggregateFunction, e.g.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <param name="Filter">Predicate filter expression, used to filter the objects to load in the collection</param>
		''' <param name="relations">The Relation objects needed to join entities in a m:n relationship, so the query can filter on the entity at the other side of the relations.</param>
		''' <param name="groupByClause">Allows to group the results of the scalar query on the columns specified. Pass in an empty (but not Nothing) IGroupByCollection to get no grouping.</param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As StockTransferFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

            ' Exactly one field is fetched, so the query yields a single value, or one per group
            ' when a groupByClause is given. Index 0 is the only slot.
            Dim entityFieldsToFetch As New EntityFields(1)
            ' The field is built from the index, and any expression or aggregate it already has is
            ' weighed against the caller's values below.
            entityFieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)

            ' The field's own expression is replaced only when it has none or the caller supplies
            ' one. Passing Nothing therefore keeps an expression the field already carries instead
            ' of wiping it. When the field has none and Nothing is passed, the assignment simply
            ' stores Nothing again.
            If entityFieldsToFetch(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                entityFieldsToFetch(0).ExpressionToApply = expressionToExecute
            End If
            ' This follows the same rule as the expression: AggregateFunction.None from the caller
            ' never removes an aggregate already set on the field. For example, a field preset to
            ' Sum with None passed still uses Sum, and a field with None given Count uses Count.
            ' If both are None, the plain value is fetched without any aggregate.
            If entityFieldsToFetch(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                entityFieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
            End If

            Dim thisDAO as StockTransferDAO = DAOFactory.CreateStockTransferDAO()

            ' Me.Transaction lets the aggregate read the same data as other work in a transaction
            ' held by this collection. The value comes back as Object and needs a cast by the
            ' caller.
            Return thisDAO.GetScalar(entityFieldsToFetch, Me.Transaction, Filter, relations, groupByClause)

        End Function
#End Region

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO instance for the entity this collection is for.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao

            ' Base class code gets its DAO through this method, so fetches started from the base
            ' class also go through StockTransferDAO.
            Return DAOFactory.CreateStockTransferDAO()

		End Function

		''' <summary> Creates a Transaction instance which can be used to transact.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>instance of Transaction to use this collection with.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, _
													   ByVal name As String) As ITransaction

			' A new instance is returned on every call, so each call gives a separate transaction
			' carrying the requested isolation level and name.
			Return New Transaction(levelOfIsolation, name)

		End Function


	End Class
End Namespace
