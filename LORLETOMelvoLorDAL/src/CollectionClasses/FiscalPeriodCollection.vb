Imports System
Imports System.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace CollectionClasses
    ''' <summary>
    ''' Collection class for FiscalPeriodEntity instances.
    ''' </summary>
    <Serializable> _
    Public Class FiscalPeriodCollection
        Inherits EntityCollectionBase(Of FiscalPeriodEntity)

        ''' <summary>
        ''' CTor. Creates an empty collection.
        ''' </summary>
        Public Sub New()
            ' This default factory makes every entity the collection creates a FiscalPeriodEntity.
            MyBase.New(New FiscalPeriodEntityFactory())
        End Sub

        ''' <summary>
        ''' CTor. Creates a collection with initial contents.
        ''' </summary>
        ''' <param name="initialContents">The initial contents of this collection. Collection will add
        ''' the elements in initialContents to itself.</param>
        Public Sub New(ByVal initialContents As IList(Of FiscalPeriodEntity))
            ' The base constructor must run first, as VB requires. AddRange then adds the supplied
            ' entities to the initialised collection.
            MyBase.New(New FiscalPeriodEntityFactory())
            Me.AddRange(initialContents)
        End Sub

        ''' <summary>
        ''' CTor. Creates an empty collection using the factory specified.
        ''' </summary>
        ''' <param name="entityFactoryToUse">entity factory to use for creating new entities for this collection</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' New entities are made by the supplied factory instead of FiscalPeriodEntityFactory.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>
        ''' CTor. Serialization constructor.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Used when a serialized collection is reconstructed. The base constructor restores
            ' all of its state.
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Gets a datatable with the data requested by a fresh query, based on the predicate passed.
        ''' </summary>
        ''' <param name="selectFilter">Predicate to use as a filter for the query</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the returned elements. Specify with SortExpression instance.</param>
        ''' <returns>Datatable with the data requested.</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                                   ByVal maxNumberOfItemsToReturn As Long, _
                                                   ByVal sortClauses As ISortExpression) As DataTable

            ' No relations are used, and page number and size are both 0. That turns paging off
            ' and returns the whole result, limited only by maxNumberOfItemsToReturn.
            Return FiscalPeriodCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>
        ''' Gets a datatable with the data requested by a fresh query, based on the predicate and relations passed.
        ''' </summary>
        ''' <param name="selectFilter">Predicate to use as a filter for the query</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the returned elements. Specify with SortExpression instance.</param>
        ''' <param name="relations">RelationCollection with the relations to use to join entities in this query</param>
        ''' <returns>Datatable with the data requested.</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                                   ByVal maxNumberOfItemsToReturn As Long, _
                                                   ByVal sortClauses As ISortExpression, _
                                                   ByVal relations As IRelationCollection) As DataTable
            ' A page number and size of 0 disable paging. The relations go to the DAO as given.
            Return FiscalPeriodCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function

        ''' <summary>
        ''' Gets a datatable with the data requested by a fresh query, based on the predicate passed and the pagesize passed.
        ''' </summary>
        ''' <param name="selectFilter">Predicate to use as a filter for the query</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the returned elements. Specify with SortExpression instance.</param>
        ''' <param name="relations">RelationCollection with the relations to use to join entities in this query</param>
        ''' <param name="pageNumber">Page number to retrieve.</param>
        ''' <param name="pageSize">Page size of the page to retrieve. 0 means all.</param>
        ''' <returns>Datatable with the data requested.</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                                   ByVal maxNumberOfItemsToReturn As Long, _
                                                   ByVal sortClauses As ISortExpression, _
                                                   ByVal relations As IRelationCollection, _
                                                   ByVal pageNumber As Integer, _
                                                   ByVal pageSize As Integer) As DataTable
            ' As a Shared method, this creates a fresh DAO per call and passes no transaction. The
            ' data is returned only as a DataTable, and no collection instance is filled.
            Dim dao As FiscalPeriodDAO = DAOFactory.CreateFiscalPeriodDAO()
            ' The DAO expects maxNumberOfItemsToReturn and sortClauses before selectFilter, which
            ' is the reverse of this method's parameter order. Keep that order when the call is
            ' changed.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, _
                                           selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalPeriodFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' Expression, filter, relations and group by are all Nothing, so the aggregate covers
            ' every FiscalPeriod row.
            Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="expressionToExecute">Expression to execute as the scalar target.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalPeriodFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="expressionToExecute">Expression to execute as the scalar target.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <param name="Filter">Predicate to filter the items on which the aggregate is applied</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalPeriodFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="expressionToExecute">Expression to execute as the scalar target.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <param name="Filter">Predicate to filter the items on which the aggregate is applied</param>
        ''' <param name="groupByClause">group by clause</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalPeriodFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Relations are passed as Nothing, so a group by through this overload cannot join
            ' other entities. The six-argument overload is needed for joins.
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="expressionToExecute">Expression to execute as the scalar target.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <param name="Filter">Predicate to filter the items on which the aggregate is applied</param>
        ''' <param name="relations">RelationCollection to use for joins</param>
        ''' <param name="groupByClause">group by clause</param>
        ''' <returns>The scalar value calculated</returns>
        Public Overridable Function GetScalar(ByVal fieldIndex As FiscalPeriodFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            ' A single-field list means the aggregate always works on one FiscalPeriod column. All
            ' shorter GetScalar overloads funnel into this method, so an override here changes
            ' every one of them.
            Dim values As EntityFields = New EntityFields(1)
            values(0) = EntityFieldFactory.Create(fieldIndex)
            ' apply expression to field 
            If values(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                values(0).ExpressionToApply = expressionToExecute
            End If
            ' If the aggregate to apply was not set programatically & we've found in the first field a
            ' set aggregate function, we won't override it.
            If values(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                values(0).AggregateFunctionToApply = aggregateToApply
            End If
            Dim dao As FiscalPeriodDAO = DAOFactory.CreateFiscalPeriodDAO()
            ' This collection's Transaction is handed to the DAO, so the scalar query takes part
            ' in any transaction the collection is enlisted in. The shared GetMultiAsDataTable
            ' methods have no such link.
            Return dao.GetScalar(values, Me.Transaction, Filter, relations, groupByClause)
        End Function

        ''' <summary>
        ''' CreateDAOInstance() is used by the base class to create the DAO instance
        ''' this instance has to fetch the data and fill itself with these data.
        ''' This method is used in GetMulti().
        ''' </summary>
        ''' <returns>Created DAO instance</returns>
        ''' <remarks>Don't call directly, also don't override if not really needed</remarks>
        Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
            ' GetMulti in the base class fetches through this DAO, so it must remain the
            ' FiscalPeriod DAO to match this collection's entity type.
            Return DAOFactory.CreateFiscalPeriodDAO()
        End Function

        ''' <summary>
        ''' Creates a new ITransaction object. works in co-operation with CreateDAOInstance.
        ''' </summary>
        ''' <returns>ITransaction implementation, but actually a Transaction instance</returns>
        ''' <param name="levelOfIsolation">the required isolation level for the transaction</param>
        ''' <param name="name">the name for the transaction in the TransactionManager</param>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' The base class calls this whenever it needs its own transaction. The isolation level
            ' and name are forwarded unchanged.
            Return New Transaction(levelOfIsolation, name)
        End Function

    End Class
End Namespace
