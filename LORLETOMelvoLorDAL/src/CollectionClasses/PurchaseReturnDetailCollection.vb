Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace CollectionClasses
    ''' <summary>Collection class for PurchaseReturnDetailEntity instances</summary>
    <Serializable()> _
    Public Class PurchaseReturnDetailCollection
        Inherits EntityCollectionBase(Of PurchaseReturnDetailEntity)

        ''' <summary>
        ''' Entities this collection creates while fetching come from this factory, so a
        ''' parameterless collection always builds PurchaseReturnDetailEntity instances.
        ''' </summary>
        Public Sub New()
            MyBase.New(New PurchaseReturnDetailEntityFactory)
        End Sub
        ''' <summary>
        ''' The default factory is set up first, then the supplied entities are added to this
        ''' collection in list order.
        ''' </summary>
        Public Sub New(ByVal initialContents As IList(Of PurchaseReturnDetailEntity))
            MyBase.New(New PurchaseReturnDetailEntityFactory)
            Me.AddRange(initialContents)
        End Sub
        ''' <summary>
        ''' This factory is what EntityFactoryToUse returns. The relation fetch below passes it to
        ''' the DAO, so it decides the type of entity built for each fetched row.
        ''' </summary>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            MyBase.New(entityFactoryToUse)
        End Sub

#Region "Serialization code"
        ''' <summary>
        ''' A Serializable collection needs this constructor to be deserialized. All state is
        ''' restored by the base class.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

        ''' <summary>Gets a multi of PurchaseReturnDetailEntity objects filtered on relations the PurchaseReturnDetailEntity has or both has and doesn't have with the instances supplied, sorted according to the sortClauses object supplied, limited by the maxNumber of elements to return</summary>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity) As Boolean
            ' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no extra
            ' filter. It passes 0 for page number and page size, the same values every non-paged
            ' overload here uses.
            Return GetMultiManyToOne(inventoryItemInstance, purchaseReturnInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Gets a multi of PurchaseReturnDetailEntity objects filtered on relations the PurchaseReturnDetailEntity has or both has and doesn't have with the instances supplied, sorted according to the sortClauses object supplied, limited by the maxNumber of elements to return</summary>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
            Return GetMultiManyToOne(inventoryItemInstance, purchaseReturnInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Gets a multi of PurchaseReturnDetailEntity objects filtered on relations the PurchaseReturnDetailEntity has or both has and doesn't have with the instances supplied, sorted according to the sortClauses object supplied, limited by the maxNumber of elements to return</summary>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Extra sort clauses specified when fetching the data. Will be added as the first sort clauses, will supersede the default sorting in the adapter.</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
            Return GetMultiManyToOne(inventoryItemInstance, purchaseReturnInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Gets a multi of PurchaseReturnDetailEntity objects filtered on relations the PurchaseReturnDetailEntity has or both has and doesn't have with the instances supplied, sorted according to the sortClauses object supplied, limited by the maxNumber of elements to return</summary>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Extra sort clauses specified when fetching the data. Will be added as the first sort clauses, will supersede the default sorting in the adapter.</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <param name="pageNumber">Page number to retrieve (1-based)</param>
        ''' <param name="pageSize">Page size of the page to retrieve</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Each supplied instance ORs into the flag. One non-Nothing instance is enough to
            ' switch from the plain fetch to the relation-filtered fetch.
            Dim doesAnyInstanceExist As Boolean = False
            doesAnyInstanceExist = doesAnyInstanceExist Or (Not inventoryItemInstance Is Nothing)
            doesAnyInstanceExist = doesAnyInstanceExist Or (Not purchaseReturnInstance Is Nothing)

            ' When both instances are Nothing, the call falls back to the base GetMulti with the
            ' same filter, limit, sort and paging, and no relations. The Clear step below is not
            ' run on this path; the base GetMulti handles clearing itself.
            If Not doesAnyInstanceExist Then
                ' no relation specified: do a normal GetMulti.
                Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            End If

            ' at least one instance specified.
            If Not Me.SuppressClearInGetMulti Then
                ' Clearing first makes the fetched rows replace the current contents. With
                ' SuppressClearInGetMulti set, they are added to whatever the collection already
                ' holds.
                Me.Clear()
            End If

            Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
            ' The DAO fills this collection directly. Passing Transaction lets the fetch take part
            ' in the transaction the collection is currently in, if any. A Nothing instance is
            ' still forwarded, so only the non-Nothing instances narrow the result.
            Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, inventoryItemInstance, purchaseReturnInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Deletes all PurchaseReturnDetailEntity objects from the persistent storage directly which are referenced by the instances supplied</summary>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <returns>Amount of deleted rows</returns>
        Public Function DeleteMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity) As Integer
            ' Runs directly against storage and never touches the entities held in this
            ' collection. Unlike GetMultiManyToOne, there is no check that an instance was
            ' supplied. Both arguments go to the DAO as they are, even when both are Nothing.
            Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
            Return dao.DeleteMulti(Transaction, inventoryItemInstance, purchaseReturnInstance)
        End Function
        ''' <summary>Updates in bulk all PurchaseReturnDetailEntity objects directly in the persistent storage which are referenced by the instances supplied.</summary>
        ''' <param name="entityWithNewValues">PurchaseReturnDetailEntity instance holding the new values to set, with the fields which have to be updated set to a new value.</param>
        ''' <param name="inventoryItemInstance">Instance to filter on</param>
        ''' <param name="purchaseReturnInstance">Instance to filter on</param>
        ''' <returns>The amount of updated rows.</returns>
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PurchaseReturnDetailEntity, ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity) As Integer
            ' Only storage rows are changed. Entities already loaded in this collection keep their
            ' old values until they are fetched again. Note that the DAO takes the new-values
            ' entity before the transaction.
            Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
            Return dao.UpdateMulti(entityWithNewValues, Transaction, inventoryItemInstance, purchaseReturnInstance)
        End Function

        ''' <summary>Perform a search on this collection with the given filter, LLBLGen style, returning the results as a datatable</summary>
        ''' <param name="selectFilter">Predicate to apply to this LLBLGen search</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return.</param>
        ''' <param name="sortClauses">The sortClauses to apply, can be left empty.</param>
        ''' <returns>A DataTable instance containing the resultset or Nothing if the routine failed</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
            ' This method is Shared, so there is no collection instance and no Transaction. The
            ' query never joins a transaction held by a collection.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Perform a search on this collection with the given filter, LLBLGen style, returning the results as a datatable</summary>
        ''' <param name="selectFilter">Predicate to apply to this LLBLGen search</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return.</param>
        ''' <param name="sortClauses">The sortClauses to apply, can be left empty.</param>
        ''' <param name="relations">RelationCollection which specifies the set of relationships which have to be used as joins in the FROM clause. Can be set to Nothing if not necessary.</param>
        ''' <returns>A DataTable instance containing the resultset or Nothing if the routine failed</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function

        ''' <summary>Perform a search on this collection with the given filter, LLBLGen style, returning the results as a datatable</summary>
        ''' <param name="selectFilter">Predicate to apply to this LLBLGen search</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return.</param>
        ''' <param name="sortClauses">The sortClauses to apply, can be left empty.</param>
        ''' <param name="relations">RelationCollection which specifies the set of relationships which have to be used as joins in the FROM clause. Can be set to Nothing if not necessary.</param>
        ''' <param name="pageNumber">Page number to retrieve (1-based)</param>
        ''' <param name="pageSize">Page size of the page to retrieve</param>
        ''' <returns>A DataTable instance containing the resultset or Nothing if the routine failed</returns>
        Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
            ' The DAO expects the limit and sort before the filter. The argument order differs
            ' from this method's own signature, so keep it when editing.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
        ''' <summary>Returns the value of the aggregate function on the field specified</summary>
        ''' <param name="fieldIndex">Index in the fields index enum of the field to use.</param>
        ''' <param name="aggregateToApply">Aggregate function to apply</param>
        ''' <returns>the scalar double value, or Nothing if an exception was thrown.</returns>
        ''' <remarks>Field object has to contain the field specified</remarks>
        Public Function GetScalar(ByVal fieldIndex As PurchaseReturnDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' Passes Nothing for the expression, filter, relations and group-by, so only the
            ' field's own settings and the aggregate shape the query.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Returns the value of the aggregate function on the field specified</summary>
        ''' <param name="fieldIndex">Index in the fields index enum of the field to use.</param>
        ''' <param name="expressionToExecute">The expression which holds the aggregate function.</param>
        ''' <param name="aggregateToApply">Aggregate function to apply</param>
        ''' <returns>the scalar double value, or Nothing if an exception was thrown.</returns>
        ''' <remarks>Field object has to contain the field specified</remarks>
        Public Function GetScalar(ByVal fieldIndex As PurchaseReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Returns the value of the aggregate function on the field specified</summary>
        ''' <param name="fieldIndex">Index in the fields index enum of the field to use.</param>
        ''' <param name="expressionToExecute">The expression which holds the aggregate function.</param>
        ''' <param name="aggregateToApply">Aggregate function to apply</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>the scalar double value, or Nothing if an exception was thrown.</returns>
        ''' <remarks>Field object has to contain the field specified</remarks>
        Public Function GetScalar(ByVal fieldIndex As PurchaseReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function
        ''' <summary>Returns the value of the aggregate function on the field specified</summary>
        ''' <param name="fieldIndex">Index in the fields index enum of the field to use.</param>
        ''' <param name="expressionToExecute">The expression which holds the aggregate function.</param>
        ''' <param name="aggregateToApply">Aggregate function to apply</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <param name="groupByClause">The GROUP BY clause to add to the query.</param>
        ''' <returns>the scalar double value, or Nothing if an exception was thrown.</returns>
        ''' <remarks>Field object has to contain the field specified</remarks>
        Public Function GetScalar(ByVal fieldIndex As PurchaseReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' The group-by clause moves to the sixth position, with Nothing filling the relations
            ' slot.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function
        ''' <summary>Returns the value of the aggregate function on the field specified</summary>
        ''' <param name="fieldIndex">Index in the fields index enum of the field to use.</param>
        ''' <param name="expressionToExecute">The expression which holds the aggregate function.</param>
        ''' <param name="aggregateToApply">Aggregate function to apply</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <param name="relations">relationCollection which indicates the navigation to use for the query</param>
        ''' <param name="groupByClause">The GroupByCollection specifying the Groups to apply in order to produce 'Aggregate into Group'-result sets</param>
        ''' <returns>the scalar double value, or Nothing if an exception was thrown.</returns>
        ''' <remarks>Field object has to contain the field specified</remarks>
        Public Overridable Function GetScalar(ByVal fieldIndex As PurchaseReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
            ' A single-field set is built, so the DAO selects exactly one column.
            Dim fieldsToFetch As EntityFields = New EntityFields(1)
            fieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)
            ' A caller's Nothing never wipes an expression the field already carries. For example,
            ' if the field has expression E and the caller passes Nothing, E stays. If the caller
            ' passes X, X replaces E.
            If (fieldsToFetch(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
                fieldsToFetch(0).ExpressionToApply = expressionToExecute
            End If
            ' The aggregate follows the same rule. If the field carries Sum and the caller passes
            ' None, Sum stays. If the caller passes Count, Count replaces Sum.
            If (fieldsToFetch(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
                fieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
            End If
            ' The filter, relations and group-by go to the DAO unchanged, and the call runs in the
            ' collection's current Transaction.
            Return dao.GetScalar(fieldsToFetch, Transaction, Filter, relations, groupByClause)
        End Function

        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        ''' <returns>Fully empty DAO ready to use</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' The base class calls this whenever it needs a DAO, so its inherited fetch and save
            ' code works against PurchaseReturnDetail storage.
            Return DAOFactory.CreatePurchaseReturnDetailDAO()
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns>A new transaction object</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
            ' Transactions started through this collection use this DAL's Transaction type, with
            ' the requested isolation level and name.
            Return New Transaction(levelOfIsolation, name)
        End Function

    End Class
End Namespace
