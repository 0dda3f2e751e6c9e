Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace CollectionClasses
    ''' <summary>
    ''' Collection class for type <see cref="CustomerServiceSaleEntity"/>
    ''' </summary>
    <Serializable()> _
    Public Class CustomerServiceSaleCollection
        Inherits EntityCollectionBase(Of CustomerServiceSaleEntity)

#Region "Constructors"
        ''' <summary>CTor</summary>
        Public Sub New()
            ' The factory creates the entity instances when the collection is filled from a fetch.
            MyBase.New(New CustomerServiceSaleEntityFactory())
        End Sub

        ''' <summary>CTor</summary>
        Public Sub New(ByVal initialContents As IList(Of CustomerServiceSaleEntity))
            ' The factory is set up before AddRange, in the same way as the parameterless
            ' constructor.
            MyBase.New(New CustomerServiceSaleEntityFactory())
            ' The given entities are added as they stand; no fetch is made.
            Me.AddRange(initialContents)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use when the framework needs exotic subtypes</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The caller's factory replaces the default one; it is used for every entity this
            ' collection creates on fetch.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>
        ''' CTor
        ''' </summary>
        ''' <param name="info">Serialization info</param>
        ''' <param name="context">Serialization context</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization of this Serializable class calls this constructor; without it, a
            ' collection could not be read back from a stream.
            MyBase.New(info, context)
        End Sub
#End Region

        ''' <summary>Gets a filtered set of 'Collection' of related entity to this 'Collection', using the relations specified in the filter. Filter is an related entity filter. </summary>
        ''' <returns>true if succeeded and at least 1 row was returned.</returns>
        Public Function GetMultiManyToOne(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity) As Boolean
            ' The collection's own MaxNumberOfItemsToReturn and SortClauses apply, with no extra
            ' filter; page number and page size of 0 request no paging.
            Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)

        End Function

        ''' <summary>Gets a filtered set of 'Collection' of related entity to this 'Collection', using the relations specified in the filter. Filter is an related entity filter. </summary>
        ''' <param name="Filter">Additional filter to limit the number of rows to return</param>
        ''' <returns>true if succeeded and at least 1 row was returned.</returns>
        Public Function GetMultiManyToOne(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
            ' Same as the short overload, but the caller's Filter is ANDed into the query by the
            ' full overload.
            Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)

        End Function

        ''' <summary>Gets a filtered set of 'Collection' of related entity to this 'Collection', using the relations specified in the filter. Filter is an related entity filter. </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Type String or ISortExpression.</param>
        ''' <param name="Filter">Additional filter to limit the number of rows to return</param>
        ''' <returns>true if succeeded and at least 1 row was returned.</returns>
        Public Function GetMultiManyToOne(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
            ' Page number and page size of 0 request no paging, the same as in the other short
            ' overloads.
            Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)

        End Function

        ''' <summary>Gets a filtered set of 'Collection' of related entity to this 'Collection', using the relations specified in the filter. Filter is an related entity filter. </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Type String or ISortExpression.</param>
        ''' <param name="Filter">Additional filter to limit the number of rows to return</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>true if succeeded and at least 1 row was returned.</returns>
        Public Overridable Function GetMultiManyToOne(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            ' The DAO is created only when the related query actually runs; the fallback path
            ' below never needs one.
            Dim dao As CustomerServiceSaleDAO = Nothing
            Dim doQuery As Boolean = False

            ' Any one non-Nothing instance is enough to run the related query; the three checks
            ' are ORed, so their order does not matter.
            doQuery = doQuery Or (Not cashAccountInstance Is Nothing)
            doQuery = doQuery Or (Not customerInstance Is Nothing)
            doQuery = doQuery Or (Not employeeInstance Is Nothing)

            ' With all three instances Nothing there is no relation to filter on, so this falls
            ' back to a plain GetMulti with the same filter, limit, sort and paging and with no
            ' relations.
            If Not doQuery Then
                ' no parameter specified, we can't execute the query. Perform a normal GetMultiUsingFields/GetMulti.
                Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            End If

            ' Setting SuppressClearInGetMulti lets repeated fetches append to the entities already
            ' held; otherwise the collection is emptied before it is refilled.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A new DAO is created on each call; no instance is kept between calls.
            dao = DAOFactory.CreateCustomerServiceSaleDAO()
            ' Me is the collection the DAO fills. The base Transaction is passed so the fetch
            ' joins any transaction this collection takes part in.
            Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, cashAccountInstance, customerInstance, employeeInstance, pageNumber, pageSize)

        End Function


        ''' <summary>Deletes entities from the persistent storage using a relationset, one side of a relation. </summary>
        ''' <returns>The amount of objects that were deleted.</returns>
        Public Function DeleteMultiManyToOne(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity) As Integer
            Dim dao As CustomerServiceSaleDAO = DAOFactory.CreateCustomerServiceSaleDAO()
            ' Unlike GetMultiManyToOne, this makes no all-Nothing check, so the three instances go
            ' to the DAO exactly as given.
            Return dao.DeleteMulti(MyBase.Transaction, cashAccountInstance, customerInstance, employeeInstance)

        End Function

        ''' <summary>Updates a set of entities in a specific table, a entity in the database, which represents one side of the relations the collection has to specify. </summary>
        ''' <param name="entityWithNewValues">Entity containing the new value for the fields in the encapsulated fieldvalues, which have to be used for the update. Only fields which have changed in this entity will be updated to minimize the update query. If you want to update all fields, set ' allFieldsPersistent' to true.</param>
        ''' <returns>The amount of objects that were updated.</returns>
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CustomerServiceSaleEntity, ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity) As Integer
            Dim dao As CustomerServiceSaleDAO = DAOFactory.CreateCustomerServiceSaleDAO()
            ' Unlike DeleteMulti, the DAO takes the entity holding the new values first and the
            ' transaction second.
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, cashAccountInstance, customerInstance, employeeInstance)

        End Function

        ''' <summary>Retrieves in a DataTable the values of the property/column mapped to the field specified, of all entities which are stored in the database</summary>
        ''' <param name="selectFilter">The predicate with filter expressions to select data to read.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to be returned with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specification for the sorting of the resultset or Nothing if no sorting is required.</param>
        ''' <returns>Filled DataTable</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
            ' Being Shared, these overloads have no collection and no Transaction, and none is
            ' passed to the DAO.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Retrieves in a DataTable the values of the property/column mapped to the field specified, of all entities which are stored in the database</summary>
        ''' <param name="selectFilter">The predicate with filter expressions to select data to read.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to be returned with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specification for the sorting of the resultset or Nothing if no sorting is required.</param>
        ''' <param name="relations">RelationCollection with the relations to walk to construct the query to execute. Only useful if predicates are in the filter of a custom field using an alias on the same field.</param>
        ''' <returns>Filled DataTable</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
            ' The relations are passed through to the DAO, with page number and page size of 0
            ' meaning no paging.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function

        ''' <summary>Retrieves in a DataTable the values of the property/column mapped to the field specified, of all entities which are stored in the database</summary>
        ''' <param name="selectFilter">The predicate with filter expressions to select data to read.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to be returned with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specification for the sorting of the resultset or Nothing if no sorting is required.</param>
        ''' <param name="relations">RelationCollection with the relations to walk to construct the query to execute. Only useful if predicates are in the filter of a custom field using an alias on the same field.</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>Filled DataTable</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            Dim dao As CustomerServiceSaleDAO = DAOFactory.CreateCustomerServiceSaleDAO()
            ' The DAO takes the filter third, after the limit and the sort, which differs from
            ' this method's own parameter order.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Executes a scalar query (uses a dynamic list) which will use the expression and aggregate function specified in the field object specified, which field has to point to a field in the root entity of this query, the one used as FROM clause.</summary>
        ''' <param name="fieldIndex">Defines which Field object of the root entity is to be used. It will also define the expression and the aggregate function to apply on that expression.</param>
        ''' <returns>The scalar value requested.</returns>
        Public Function GetScalar(ByVal fieldIndex As CustomerServiceSaleFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' Passing Nothing as the expression keeps whatever expression the field already
            ' carries; see the rule in the full overload.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Executes a scalar query (uses a dynamic list) which will use the expression and aggregate function specified in the field object specified, which field has to point to a field in the root entity of this query, the one used as FROM clause.</summary>
        ''' <param name="fieldIndex">Defines which Field object of the root entity is to be used. It will also define the expression and the aggregate function to apply on that expression.</param>
        ''' <param name="expressionToExecute">An expression object which will contain the totaling Expression to execute on the database i.e. a Sum(Field1 * Field2) statement. If the field has already an expression set, and expressionToExecute is not set to Nothing, the expression already set in the field will be overwritten with this one.</param>
        ''' <returns>The scalar value requested.</returns>
        Public Function GetScalar(ByVal fieldIndex As CustomerServiceSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            ' Filter, relations and group-by are all Nothing, so the aggregate runs over every row
            ' of the table.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Executes a scalar query (uses a dynamic list) which will use the expression and aggregate function specified in the field object specified, which field has to point to a field in the root entity of this query, the one used as FROM clause.</summary>
        ''' <param name="fieldIndex">Defines which Field object of the root entity is to be used. It will also define the expression and the aggregate function to apply on that expression.</param>
        ''' <param name="expressionToExecute">An expression object which will contain the totaling Expression to execute on the database i.e. a Sum(Field1 * Field2) statement. If the field has already an expression set, and expressionToExecute is not set to Nothing, the expression already set in the field will be overwritten with this one.</param>
        ''' <param name="Filter">A predicate or predicate expression which should be used as filter in the query.</param>
        ''' <returns>The scalar value requested.</returns>
        Public Function GetScalar(ByVal fieldIndex As CustomerServiceSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            ' Relations and group-by stay Nothing, so the filter may only use fields of this
            ' entity.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Executes a scalar query (uses a dynamic list) which will use the expression and aggregate function specified in the field object specified, which field has to point to a field in the root entity of this query, the one used as FROM clause.</summary>
        ''' <param name="fieldIndex">Defines which Field object of the root entity is to be used. It will also define the expression and the aggregate function to apply on that expression.</param>
        ''' <param name="expressionToExecute">An expression object which will contain the totaling Expression to execute on the database i.e. a Sum(Field1 * Field2) statement. If the field has already an expression set, and expressionToExecute is not set to Nothing, the expression already set in the field will be overwritten with this one.</param>
        ''' <param name="Filter">A predicate or predicate expression which should be used as filter in the query.</param>
        ''' <param name="groupByClause">Optional GROUP BY clause. If not specified, no GROUP BY is specified</param>
        ''' <returns>The scalar value requested.</returns>
        Public Function GetScalar(ByVal fieldIndex As CustomerServiceSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Relations is the fifth parameter of the full overload, so Nothing goes there and
            ' groupByClause goes last.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>Executes a scalar query (uses a dynamic list) which will use the expression and aggregate function specified in the field object specified, which field has to point to a field in the root entity of this query, the one used as FROM clause.</summary>
        ''' <param name="fieldIndex">Defines which Field object of the root entity is to be used. It will also define the expression and the aggregate function to apply on that expression.</param>
        ''' <param name="expressionToExecute">An expression object which will contain the totaling Expression to execute on the database i.e. a Sum(Field1 * Field2) statement. If the field has already an expression set, and expressionToExecute is not set to Nothing, the expression already set in the field will be overwritten with this one.</param>
        ''' <param name="Filter">A predicate or predicate expression which should be used as filter in the query.</param>
        ''' <param name="relations">RelationCollection instance which collection of relations which are necessary for the predicate objects in the filter and/or sort clauses which run on other tables than the main table/view of the filter (or in hierarchical inheritance cases, other related entities)</param>
        ''' <param name="groupByClause">Optional GROUP BY clause. If not specified, no GROUP BY is specified</param>
        ''' <returns>The scalar value requested.</returns>
        Public Overridable Function GetScalar(ByVal fieldIndex As CustomerServiceSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

            ' One field slot is enough, because a scalar query returns a single value; index 0 is
            ' the only one used below.
            Dim fieldsToRetrieve As New EntityFields(1)
            fieldsToRetrieve(0) = EntityFieldFactory.Create(fieldIndex)
            ' The field keeps its own expression only when it already has one and
            ' expressionToExecute is Nothing; in every other case the passed value is assigned.
            ' For example, a field with expression E keeps E when Nothing is passed, becomes X
            ' when X is passed, and stays without an expression when it had none and Nothing is
            ' passed.
            If fieldsToRetrieve(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fieldsToRetrieve(0).ExpressionToApply = expressionToExecute
            End If
            ' Same rule as for the expression: passing AggregateFunction.None keeps the field's
            ' own aggregate, and any other value replaces it. For example, a field set to Sum
            ' stays Sum when None is passed and becomes Max when Max is passed.
            If fieldsToRetrieve(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fieldsToRetrieve(0).AggregateFunctionToApply = aggregateToApply

            End If

            Dim dao As CustomerServiceSaleDAO = DAOFactory.CreateCustomerServiceSaleDAO()
            ' The base Transaction is passed, so the aggregate sees uncommitted changes made in
            ' that transaction.
            Return dao.GetScalar(fieldsToRetrieve, MyBase.Transaction, Filter, relations, groupByClause)

        End Function

#Region "Custom Collection code"

        ''' <summary>Creates a DAO instance so code in the Base Collection can access the proper DAO to perform Fetch
        ''' logic without the need for the implementing collection to implement this. </summary>
        ''' <returns>The proper DAO to perform queries for this collection type</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' The base collection calls this to run its own fetch, delete and update logic against
            ' the right table.
            Return DAOFactory.CreateCustomerServiceSaleDAO()
        End Function

        ''' <summary>produces a new ITransaction instance with the name specified</summary>
        ''' <param name="levelOfIsolation">the level of transaction isolation for the new transaction to create</param>
        ''' <param name="name">the name for the transaction</param>
        ''' <returns>the new ITransaction instance</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' The base calls this when the collection needs a transaction of its own, passing the
            ' isolation level and name it was asked for.
            Return New Transaction(levelOfIsolation, name)
        End Function

#End Region


    End Class
End Namespace
