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
	''' Collection of persistent/non-persistent entities of type 'StockTransferDetailEntity'. These lists are used to fetch multiple instances of 'StockTransferDetailEntity' objects from the persistent storage as well as used as a return value of custom methods.<br/>
    ''' 
	''' </summary>
	<Serializable()> _
    Public Class StockTransferDetailCollection
        Inherits EntityCollectionBase(Of StockTransferDetailEntity)
		
#Region "Class Member Declarations"

#End Region

		''' <summary> CTor</summary>
        Public Sub New()
            ' The factory decides the entity class of fetched rows. This one produces
            ' StockTransferDetailEntity.
            MyBase.new(New StockTransferDetailEntityFactory())

        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="initialContents">The initial contents of this collection.</param>
        ''' <remarks>Used by advanced collection classes.</remarks>
        Public Sub New(ByVal initialContents As Generic.IList(Of StockTransferDetailEntity))
            ' The base constructor call must come first in VB, so the factory exists before
            ' AddRange runs.
            MyBase.new(New StockTransferDetailEntityFactory())

            ' Entities are added as given. An empty list leaves the collection empty.
            AddRange(initialContents)
        End Sub

        ''' <summary>
        ''' CTor
        ''' </summary>
        ''' <remarks>Only useful in entity inheritence scenarios, when the collection has to know to which
        ''' factory it should forward its calls to.</remarks>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' This factory is passed to each DAO fetch as EntityFactoryToUse.
            MyBase.new(entityFactoryToUse)

        End Sub


#Region "Class Property Declarations"

#End Region

        ''' <summary> Protected CTor for deserialization</summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                  ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The class is marked Serializable, so this constructor is needed. Restoring state is
            ' left to the base class.
            MyBase.New(info, context)

        End Sub




#Region "Custom Methods"

		''' <summary>Retrieves in this StockTransferDetailCollection all StockTransferDetailEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer </param>
		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity) As Boolean

            ' The collection's MaxNumberOfItemsToReturn and SortClauses are used. There is no
            ' extra filter, and page values of 0 mean no paging.
            Return GetMultiManyToOne(inventoryItemInstance, stockTransferInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferDetailCollection all StockTransferDetailEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

            ' The caller's Filter is used with the collection's limit and sort, unpaged.
            Return GetMultiManyToOne(inventoryItemInstance, stockTransferInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferDetailCollection all StockTransferDetailEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
		''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

            ' Page values of 0 keep this overload unpaged.
            Return GetMultiManyToOne(inventoryItemInstance, stockTransferInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this StockTransferDetailCollection all StockTransferDetailEntity objects which are related via a relation of type 'ManyToOne' with the passed in EntityEntity</summary>
		''' <returns>true if succeeded and at least 1 row was fetched, false if succeeded and no rows were fetched.</returns>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer </param>
		''' <param name="Filter">Optional filter to apply. If Nothing is passed, no filter is applied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</param>
		''' <param name="sortClauses">Optional sort clauses object, which will be used to sort the fetched data.</param>
		''' <param name="pageNumber">Page number to retrieve. PageNumber should be >=1. When a PageNumber is passed, PageSize has to be > 0 as well. When excluded, no paging is applied.</param>
		''' <param name="pageSize">Page size of the page to retrieve. Has to be > 0. When a pageSize is passed, the pageNumber has to be passed as well. When excluded, no paging is applied</param>
		Public Overloads Overridable Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' A relation filter is needed only when the item or the parent transfer is given. For
			' example, stockTransferInstance set and inventoryItemInstance Nothing gives True, and
			' the DAO receives Nothing for the item side.
			Dim useAnyFilter As Boolean = False
            useAnyFilter = useAnyFilter Or inventoryItemInstance IsNot Nothing
            useAnyFilter = useAnyFilter Or stockTransferInstance IsNot Nothing
            ' With both instances Nothing, this becomes a plain GetMulti that uses only Filter,
            ' the limit, the sort and the page values.
            If Not useAnyFilter Then
				' No filters apply. Do not use a filter factory in that case. 
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

            ' Clearing must come before the DAO fills Me. With SuppressClearInGetMulti set, new
            ' detail lines are added after those already held, and a repeated fetch can duplicate
            ' them.
            If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDetailDAO = DAOFactory.CreateStockTransferDetailDAO()

            ' Me.Transaction lets the fetch join a transaction started on this collection.
            ' EntityFactoryToUse decides the entity class created for each row.
            Return thisDAO.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, inventoryItemInstance, stockTransferInstance, pageNumber, pageSize)

		End Function

		''' <summary>Deletes in the database all entities of type 'StockTransferDetail' which are related via a relation of type 'ManyToOne' with the passed in EntityEntity. Uses the current transaction if set.</summary>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem </param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer </param>
		''' <returns>The number of rows deleted in the persistent storage due to this call</returns>
		Public Function DeleteMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity) As Integer

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDetailDAO = DAOFactory.CreateStockTransferDetailDAO()
			
            ' Only the transaction is passed, not Me, so detail lines already in this collection
            ' stay in memory after their rows are deleted. Both instances go to the DAO unchanged,
            ' even when both are Nothing.
            Return thisDAO.DeleteMulti(Me.Transaction, inventoryItemInstance, stockTransferInstance)

		End Function


		''' <summary>Updates in the database all entities of type 'StockTransferDetail'. Setting of fields is taken from entityWithNewValues, filtering is done with filterBucket, which also contains the related entity to update in the database.</summary>
		''' <param name="entityWithNewValues">Entity of the same type as the collection, with new values set in the fields/properties for the entities of this collection.</param>
		''' <param name="inventoryItemInstance">EntityEntity on the one-side of the relation, of type: InventoryItem</param>
		''' <param name="stockTransferInstance">EntityEntity on the one-side of the relation, of type: StockTransfer</param>
		''' <returns>The number of rows affected.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As StockTransferDetailEntity, ByVal inventoryItemInstance As IEntity, ByVal stockTransferInstance As IEntity) As Integer

			' create a new DAO instance so we can request the FetchEntityCollection method
            Dim thisDAO as StockTransferDetailDAO = DAOFactory.CreateStockTransferDetailDAO()
			
            ' The collection is not passed, so its in-memory detail lines keep their old values
            ' after the update. The result is the row count the DAO reports.
            Return thisDAO.UpdateMulti(entityWithNewValues, Me.Transaction, inventoryItemInstance, stockTransferInstance)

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

			' Page values of 0 return the whole filtered set, capped only by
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
			Dim dao as StockTransferDetailDAO = DAOFactory.CreateStockTransferDetailDAO()
			' The DAO expects the size limit and sort before the filter, which differs from this
			' method's parameter order. Being Shared, the method passes no transaction.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary>
		''' Gets a scalar value, calculated with an aggregate function
		''' </summary>
		''' <param name="fieldIndex">The field to use for the aggregate function. This is an index, so the fields used here are the static field index helper classes per field per entity.</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. AggregateFunction.Count </param>
		''' <returns>Value as object, calculated with the aggregate function requested</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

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
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object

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
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object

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
		Public Overloads Function GetScalar(ByVal fieldIndex As StockTransferDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object

			' relations is Nothing, so the scalar query has no joins.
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
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As StockTransferDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

            ' Only one field is fetched, so the query returns one value, or one per group when a
            ' groupByClause is given.
            Dim entityFieldsToFetch As New EntityFields(1)
            entityFieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)

            ' The field's own expression is replaced only when it has none or the caller supplies
            ' one. Passing Nothing therefore keeps an existing expression. When the field has none
            ' and Nothing is passed, Nothing is simply stored again.
            If entityFieldsToFetch(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                entityFieldsToFetch(0).ExpressionToApply = expressionToExecute
            End If
            ' AggregateFunction.None from the caller never removes an aggregate already on the
            ' field. For example, a preset Sum with None passed stays Sum, and None with Count
            ' passed becomes Count. If both are None, the value is fetched without an aggregate.
            If entityFieldsToFetch(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                entityFieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
            End If

            Dim thisDAO as StockTransferDetailDAO = DAOFactory.CreateStockTransferDetailDAO()

            ' The value comes back as Object and is read within Me.Transaction when one is set.
            Return thisDAO.GetScalar(entityFieldsToFetch, Me.Transaction, Filter, relations, groupByClause)

        End Function
#End Region

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO instance for the entity this collection is for.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao

            ' Base class code obtains its DAO here, so its fetches also go through
            ' StockTransferDetailDAO.
            Return DAOFactory.CreateStockTransferDetailDAO()

		End Function

		''' <summary> Creates a Transaction instance which can be used to transact.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>instance of Transaction to use this collection with.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, _
													   ByVal name As String) As ITransaction

			' Each call returns a separate transaction with the given isolation level and name.
			Return New Transaction(levelOfIsolation, name)

		End Function


	End Class
End Namespace
