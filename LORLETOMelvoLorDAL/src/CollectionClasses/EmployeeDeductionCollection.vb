Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
    ''' <summary>
    ''' Serializable works together with the protected deserialization constructor below; removing
    ''' that constructor breaks deserialization of this collection.
    ''' </summary>
    <Serializable()> _
    Public Class EmployeeDeductionCollection
        Inherits EntityCollectionBase(Of EmployeeDeductionEntity)


#Region "Class Member Declarations"
#End Region

        ''' <summary> CTor</summary>
        Public Sub New()
            ' The factory given to the base class creates the entities when rows are fetched into
            ' this collection.
            MyBase.New(New EmployeeDeductionEntityFactory())
        End Sub

        ''' <summary> CTor</summary>
        Public Sub New(initialContents As IList(Of EmployeeDeductionEntity))
            MyBase.New(New EmployeeDeductionEntityFactory())
            ' The initial entities are added after the base is set up with the default factory, so
            ' later fetches still use that factory.
            Me.AddRange(initialContents)
        End Sub

        ''' <summary> CTor</summary>
        Public Sub New(entityFactoryToUse As IEntityFactory)
            ' Lets a caller supply a different factory for the entities this collection creates
            ' when fetching.
            MyBase.New(entityFactoryToUse)
        End Sub


        ''' <summary>
        ''' Deserialization constructor; it only forwards to the base and adds no state of its own.
        ''' </summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


#Region "Custom CollectionBase code"
        ' --- Add your own custom collection code here. It will be preserved.
#End Region


#Region "Custom Methods"
        ''' <summary> Retrieves in this EmployeeDeductionCollection object all EmployeeDeductionEntity objects which are related via a relation of type 'FK_EmployeeDeduction_Currency' with the passed in CurrencyEntity. </summary>
        ''' <remarks>Uses a process relatedentitycollection to efficiently retrieve the related objects (1:n).</remarks>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity) As Boolean
            ' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page number and
            ' size of 0 are what every overload here passes when it fetches without paging.
            Return GetMultiManyToOne(currencyInstance, employeeInstance, employeeDeductionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary> Retrieves in this EmployeeDeductionCollection object all EmployeeDeductionEntity objects which are related via a relation of type 'FK_EmployeeDeduction_Currency' with the passed in CurrencyEntity. Uses the specified filter.</summary>
        ''' <remarks>Uses a process relatedentitycollection to efficiently retrieve the related objects (1:n).</remarks>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity, Filter As IPredicateExpression) As Boolean
            ' Same defaults as the overload above, with the caller's extra filter added.
            Return GetMultiManyToOne(currencyInstance, employeeInstance, employeeDeductionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary> Retrieves in this EmployeeDeductionCollection object all EmployeeDeductionEntity objects which are related via a relation of type 'FK_EmployeeDeduction_Currency' with the passed in CurrencyEntity. Uses the specified filter.</summary>
        ''' <remarks>Uses a process relatedentitycollection to efficiently retrieve the related objects (1:n).</remarks>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ready to use in an SQL statement. When not set (by passing in Nothing or String.Empty) it will be defaulted to the PK fields of the entity for ascending order. When the IOrderBy object is empty, no sorting will occur.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
            ' Only paging is defaulted here; the caller's limit and sort replace the collection's
            ' settings.
            Return GetMultiManyToOne(currencyInstance, employeeInstance, employeeDeductionTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary> Retrieves in this EmployeeDeductionCollection object all EmployeeDeductionEntity objects which are related via a relation of type 'FK_EmployeeDeduction_Currency' with the passed in CurrencyEntity. Uses the specified filter.</summary>
        ''' <remarks>Uses a process relatedentitycollection to efficiently retrieve the related objects (1:n).</remarks>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ready to use in an SQL statement. When not set (by passing in Nothing or String.Empty) it will be defaulted to the PK fields of the entity for ascending order. When the IOrderBy object is empty, no sorting will occur.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToOne(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Any combination of the three related instances may be Nothing; each one given
            ' narrows the fetch.
            Dim foundAtLeastOneFK As Boolean = False
            foundAtLeastOneFK = foundAtLeastOneFK Or Not (currencyInstance Is Nothing)
            foundAtLeastOneFK = foundAtLeastOneFK Or Not (employeeInstance Is Nothing)
            foundAtLeastOneFK = foundAtLeastOneFK Or Not (employeeDeductionTypeInstance Is Nothing)
            ' With no related instance at all, this becomes a plain filtered fetch with no
            ' relations, and paging is passed on unchanged.
            If Not foundAtLeastOneFK Then
                Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            End If
            ' Only this branch clears here, so the fetched rows replace what the collection held.
            ' With SuppressClearInGetMulti set, they are appended, and repeated calls can leave
            ' the same entities in the collection more than once.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDeductionDAO = DAOFactory.CreateEmployeeDeductionDAO()
            ' The collection itself is passed in to be filled, and the collection's transaction is
            ' used, so the read runs inside any transaction this collection is taking part in.
            Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, currencyInstance, employeeInstance, employeeDeductionTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary> Deletes all related EmployeeDeductionEntity objects which have a FK_EmployeeDeduction_Currency relation with the passes in CurrencyEntity. (1:n). Uses a bulk delete query.</summary>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <returns>The number of EmployeeDeductionEntity objects which where deleted due to this action.</returns>
        Public Function DeleteMultiManyToOne(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity) As Integer
            ' Unlike the fetch, this does not check that a related instance was given; the
            ' instances go to the DAO as they are.
            Dim dao As EmployeeDeductionDAO = DAOFactory.CreateEmployeeDeductionDAO()
            ' The collection is not passed to the DAO, so entities already loaded in it stay there
            ' after the rows are deleted.
            Return dao.DeleteMulti(MyBase.Transaction, currencyInstance, employeeInstance, employeeDeductionTypeInstance)
        End Function

        ''' <summary> Updates in the persistent storage all entities related to the passed in one through a relation of type FK_EmployeeDeduction_Currency. </summary>
        ''' <param name="entityWithNewValues">Entity fields which hold the new values to update the related entities with.</param>
        ''' <param name="currencyInstance"/> 
        ''' <param name="employeeInstance"/> 
        ''' <param name="employeeDeductionTypeInstance"/> 
        ''' <returns>The number of EmployeeDeductionEntity objects which where updated by this action.</returns>
        Public Function UpdateMultiManyToOne(entityWithNewValues As EmployeeDeductionEntity, currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity) As Integer
            ' The new values come from entityWithNewValues, and the rows to change are chosen by
            ' the related instances.
            Dim dao As EmployeeDeductionDAO = DAOFactory.CreateEmployeeDeductionDAO()
            ' Runs in the collection's transaction, but entities already loaded in this collection
            ' are not refreshed with the new values.
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, currencyInstance, employeeInstance, employeeDeductionTypeInstance)
        End Function
#End Region

#Region "Custom Find Methods"
        'Retrieves a twodimensional dataset containing just the information requested by the specified fields in the EntityFields object and filtered upon the specified filter 
        'time specified predicate. If no fields are specified in the filter, all fields are returned. This method should be used to retrieve data without the need to 
        'instantiate entities
        ''' <param name="selectFilter">Predicate to use as filter, and to use to extract the fields to select for the resultset returned.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ready to use in an SQL statement. When not set (by passing in Nothing or String.Empty) it will be defaulted to the PK fields of the entity for ascending order. When the IOrderBy object is empty, no sorting will occur.</param>
        ''' <returns>DataTable with the data requested</returns>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
            ' No relations and page number and size of 0, so this returns one unpaged table.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function


        ''' <summary>Retrieves a twodimensional dataset containing just the information requested by the specified fields in the EntityFields object and filtered upon the specified filter 
        ''' time specified predicate. If no fields are specified in the filter, all fields are returned. This method should be used to retrieve data without the need to 
        ''' instantiate entities</summary>
        ''' <param name="selectFilter">Predicate to use as filter, and to use to extract the fields to select for the resultset returned.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ready to use in an SQL statement. When not set (by passing in Nothing or String.Empty) it will be defaulted to the PK fields of the entity for ascending order. When the IOrderBy object is empty, no sorting will occur.</param>
        ''' <param name="relations">a collection of relations describing the relations to walk to form a join clause</param>
        ''' <returns>DataTable with the data requested</returns>
        ''' <remarks>The relations object is kept by reference!</remarks>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
            ' The relations collection is passed on as the same object, so changing it after the
            ' call can affect the query.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function


        ''' <summary>Retrieves a twodimensional dataset containing just the information requested by the specified fields in the EntityFields object and filtered upon the specified filter 
        ''' time specified predicate. If no fields are specified in the filter, all fields are returned. This method should be used to retrieve data without the need to 
        ''' instantiate entities</summary>
        ''' <param name="selectFilter">Predicate to use as filter, and to use to extract the fields to select for the resultset returned.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, ready to use in an SQL statement. When not set (by passing in Nothing or String.Empty) it will be defaulted to the PK fields of the entity for ascending order. When the IOrderBy object is empty, no sorting will occur.</param>
        ''' <param name="relations">a collection of relations describing the relations to walk to form a join clause</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page</param>
        ''' <returns>DataTable with the data requested</returns>
        ''' <remarks>The relations object is kept by reference!</remarks>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
            ' This method is Shared, so no transaction is passed. The query does not join a
            ' transaction held by any collection instance.
            Dim dao As EmployeeDeductionDAO = DAOFactory.CreateEmployeeDeductionDAO()
            ' The DAO takes the filter after the sort clauses, unlike this method's parameter
            ' order; keep the order when editing this call.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
#End Region


#Region "Aggregate Functions"

        ''' <summary>Retrieves the scalar result of an aggregate function.</summary>
        ''' <param name="fieldIndex">Index into the enum with fieldnames for the field to aggregate ona.</param>
        ''' <param name="aggregateToApply">The aggregate function to apply</param>
        ''' <returns>resulting scalar value</returns>
        Public Function GetScalar(fieldIndex As EmployeeDeductionFieldIndex, aggregateToApply As AggregateFunction) As Object
            ' With no expression, filter, relations or grouping, the aggregate runs over every row
            ' of the table.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Retrieves the scalar result of an aggregate function.</summary>
        ''' <param name="fieldIndex">Index of the field to base the aggregate on</param>
        ''' <param name="expressionToExecute">The actual aggregate expression to execute</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field onFieldIndex</param>
        ''' <returns>resulting scalar value</returns>
        Public Function GetScalar(fieldIndex As EmployeeDeductionFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
            ' No filter, so the aggregate still covers every row; only the expression changes.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Retrieves the scalar result of an aggregate function.</summary>
        ''' <param name="fieldIndex">Index of the field to base the aggregate on</param>
        ''' <param name="expressionToExecute">The actual aggregate expression to execute</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field onFieldIndex</param>
        ''' <param name="Filter">The Predicate to use when fetching the value</param>
        ''' <returns>resulting scalar value</returns>
        Public Function GetScalar(fieldIndex As EmployeeDeductionFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
            ' Relations and grouping are left out, so the filter can only use fields of this
            ' entity unless relations are given through the full overload.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function


        ''' <summary>Retrieves the scalar result of an aggregate function.</summary>
        ''' <param name="fieldIndex">Index of the field to base the aggregate on</param>
        ''' <param name="expressionToExecute">The actual aggregate expression to execute</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field onFieldIndex</param>
        ''' <param name="groupByClause">Group by clause used to set up grouping.</param>
        ''' <param name="Filter">The Predicate to use when fetching the value</param>
        ''' <returns>resulting scalar value</returns>
        Public Function GetScalar(fieldIndex As EmployeeDeductionFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
            ' Relations are passed as Nothing in the slot between the filter and the grouping.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function


        ''' <summary>Retrieves the scalar result of an aggregate function.</summary>
        ''' <param name="fieldIndex">Index of the field to base the aggregate on</param>
        ''' <param name="expressionToExecute">The actual aggregate expression to execute</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field onFieldIndex</param>
        ''' <param name="groupByClause">Group by clause used to set up grouping.</param>
        ''' <param name="Filter">The Predicate to use when fetching the value</param>
        ''' <returns>resulting scalar value</returns>
        ''' <remarks>The relations object is kept by reference!</remarks>
        Public Overridable Function GetScalar(fieldIndex As EmployeeDeductionFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
            ' A one-field set holds the single value the aggregate query returns.
            Dim fields As IEntityFields = New EntityFields(1)
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' A Nothing expression keeps any expression the created field already has. The field's
            ' expression is replaced only when it has none or the caller gives one.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The same rule applies to the aggregate. For example, if the created field already
            ' applies Sum, passing None keeps Sum, while passing Count changes it to Count.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            Dim dao As EmployeeDeductionDAO = DAOFactory.CreateEmployeeDeductionDAO()
            ' Runs inside the collection's transaction, so uncommitted changes made in that
            ' transaction are included in the result.
            Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
        End Function

#End Region


#Region "Included code"

#End Region

        ''' <summary>
        ''' Creates the DAO instance to use with this SingleEntityType Entity Collection
        ''' </summary>
        ''' <returns>the DAO to use for this EntityCollection</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' The base class gets its DAO from this override when it fetches or saves on its own.
            Return DAOFactory.CreateEmployeeDeductionDAO()
        End Function

        ''' <summary>
        ''' Creates a new Transaction object
        ''' </summary>
        ''' <param name="levelOfIsolation">Level of isolation.</param>
        ''' <param name="name">Name of transaction.</param>
        ''' <returns>A new Transaction object.</returns>
        Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
            ' The base class calls this when it needs a transaction of its own at the given
            ' isolation level.
            Return New Transaction(levelOfIsolation, name)
        End Function

    End Class

End Namespace
