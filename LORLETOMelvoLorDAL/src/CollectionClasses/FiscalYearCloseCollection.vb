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
    ''' Collection class for FiscalYearCloseEntity instances.
    ''' </summary>
    <Serializable> _
    Public Class FiscalYearCloseCollection
        Inherits EntityCollectionBase(Of FiscalYearCloseEntity)

        ''' <summary>
        ''' CTor. Creates an empty collection.
        ''' </summary>
        Public Sub New()
            ' With this default factory, the entities the collection creates are
            ' FiscalYearCloseEntity instances.
            MyBase.New(New FiscalYearCloseEntityFactory())
        End Sub

        ''' <summary>
        ''' CTor. Creates a collection with initial contents.
        ''' </summary>
        ''' <param name="initialContents">The initial contents of this collection. Collection will add
        ''' the elements in initialContents to itself.</param>
        Public Sub New(ByVal initialContents As IList(Of FiscalYearCloseEntity))
            ' The base constructor has to come first, as VB requires. AddRange then adds the
            ' supplied entities to the ready collection.
            MyBase.New(New FiscalYearCloseEntityFactory())
            Me.AddRange(initialContents)
        End Sub

        ''' <summary>
        ''' CTor. Creates an empty collection using the factory specified.
        ''' </summary>
        ''' <param name="entityFactoryToUse">entity factory to use for creating new entities for this collection</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' New entities come from the supplied factory rather than
            ' FiscalYearCloseEntityFactory.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>
        ''' CTor. Serialization constructor.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Used when a serialized collection is rebuilt. The base constructor restores all the
            ' state.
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

            ' No relations are passed, and both page number and page size are 0. That turns paging
            ' off and returns everything, limited only by maxNumberOfItemsToReturn.
            Return FiscalYearCloseCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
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
            ' Page number and size of 0 turn paging off. The relations are handed to the DAO as
            ' they are.
            Return FiscalYearCloseCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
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
            ' Being Shared, this method builds a new DAO on each call and passes no transaction.
            ' The result is returned only as a DataTable, and no collection instance is filled.
            Dim dao As FiscalYearCloseDAO = DAOFactory.CreateFiscalYearCloseDAO()
            ' The DAO takes maxNumberOfItemsToReturn and sortClauses first and selectFilter after
            ' them, which differs from this method's parameter order. Keep that order when editing
            ' the call.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, _
                                           selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalYearCloseFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' Expression, filter, relations and group by are all passed as Nothing, so the
            ' aggregate runs across every FiscalYearClose row.
            Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Retrieves a scalar value, calculated with an aggregate function.
        ''' </summary>
        ''' <param name="fieldIndex">Field which has to be used for the calculation of the scalar value.</param>
        ''' <param name="expressionToExecute">Expression to execute as the scalar target.</param>
        ''' <param name="aggregateToApply">Kind of aggregate function to apply</param>
        ''' <returns>The scalar value calculated</returns>
        Public Function GetScalar(ByVal fieldIndex As FiscalYearCloseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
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
        Public Function GetScalar(ByVal fieldIndex As FiscalYearCloseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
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
        Public Function GetScalar(ByVal fieldIndex As FiscalYearCloseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Relations go down as Nothing, so this overload cannot group across joined entities.
            ' Use the six-argument overload when a join is needed.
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
        Public Overridable Function GetScalar(ByVal fieldIndex As FiscalYearCloseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            ' Only one field is created, so the aggregate always targets a single FiscalYearClose
            ' column. Every shorter GetScalar overload calls this one, so overriding it affects
            ' them all.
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
            Dim dao As FiscalYearCloseDAO = DAOFactory.CreateFiscalYearCloseDAO()
            ' Passing this collection's Transaction makes the scalar query part of any transaction
            ' the collection is in. The shared GetMultiAsDataTable methods have no such link.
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
            ' The base class loads this collection in GetMulti through this DAO, so it must stay
            ' the FiscalYearClose DAO to match the entity type.
            Return DAOFactory.CreateFiscalYearCloseDAO()
        End Function

        ''' <summary>
        ''' Creates a new ITransaction object. works in co-operation with CreateDAOInstance.
        ''' </summary>
        ''' <returns>ITransaction implementation, but actually a Transaction instance</returns>
        ''' <param name="levelOfIsolation">the required isolation level for the transaction</param>
        ''' <param name="name">the name for the transaction in the TransactionManager</param>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' The base class calls this when it has to start a transaction of its own. The
            ' isolation level and name pass through unchanged.
            Return New Transaction(levelOfIsolation, name)
        End Function

    End Class
End Namespace
