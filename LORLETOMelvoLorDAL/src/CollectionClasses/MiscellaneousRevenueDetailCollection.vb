Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of MiscellaneousRevenueDetailEntity</summary>
	<Serializable()> _
	Public Class MiscellaneousRevenueDetailCollection
		Inherits EntityCollectionBase(Of MiscellaneousRevenueDetailEntity)
		''' <summary>CTor</summary>
		Public Sub New()
			' The factory is what creates each entity while fetching. Without it, the base class
			' could not fill the collection.
			MyBase.New(New MiscellaneousRevenueDetailEntityFactory())
		End Sub
		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial elements of this collection</param>
		Public Sub New(ByVal initialContents As IList(Of MiscellaneousRevenueDetailEntity))
			MyBase.New(New MiscellaneousRevenueDetailEntityFactory())
			' The base class must be built with its factory before entities are added.
			Me.AddRange(initialContents)
		End Sub
		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use to produce the elements in this collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The supplied factory replaces the default one. Fetches then produce whatever
			' entities it creates.
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' The base class is built from serialized data, so this constructor is needed to
		''' deserialize a collection marked Serializable.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		''' <summary>Retrieves in this collection all MiscellaneousRevenueDetail entities which are related to the passed in entities, using this collection's MaxNumberOfItemsToReturn and SortClauses.</summary>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		Public Function GetMultiManyToOne(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity) As Boolean
			' This uses the collection's own limit and sort clauses, with no extra filter and no
			' paging.
			Return GetMultiManyToOne(miscellaneousIncomeInstance, miscellaneousRevenueInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Retrieves in this collection all MiscellaneousRevenueDetail entities which are related to the passed in entities and match the filter, using this collection's MaxNumberOfItemsToReturn and SortClauses.</summary>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		Public Function GetMultiManyToOne(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' This uses the collection's own limit and sort clauses with the given Filter, and no
			' paging.
			Return GetMultiManyToOne(miscellaneousIncomeInstance, miscellaneousRevenueInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this collection all MiscellaneousRevenueDetail entities which are related to the passed in entities and match the filter.</summary>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		Public Function GetMultiManyToOne(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page number and size of 0 turn paging off for this overload.
			Return GetMultiManyToOne(miscellaneousIncomeInstance, miscellaneousRevenueInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this collection all MiscellaneousRevenueDetail entities which are related to the passed in entities and match the filter. If no related entity is passed in, a plain filtered fetch is done. Otherwise the collection is cleared first, unless SuppressClearInGetMulti is set.</summary>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="pageNumber">The page number to use</param>
		''' <param name="pageSize">The page size to use</param>
		Public Overridable Function GetMultiManyToOne(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As MiscellaneousRevenueDetailDAO
			Dim doQuery As Boolean = False
			' When both related entities are Nothing, there is nothing to relate on, so the fetch
			' falls through to a plain GetMulti driven by Filter alone. The clear below is skipped
			' on that path.
			doQuery = doQuery Or (Not (miscellaneousIncomeInstance Is Nothing))
			doQuery = doQuery Or (Not (miscellaneousRevenueInstance Is Nothing))
			If Not doQuery Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' Clearing first makes the fetched rows replace the current contents. Setting
			' SuppressClearInGetMulti lets several calls accumulate into one collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			dao = DAOFactory.CreateMiscellaneousRevenueDetailDAO()
			' Both related instances are passed as they are, so one of them may be Nothing here.
			' Fetched entities are added to this collection and run in its Transaction.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, miscellaneousIncomeInstance, miscellaneousRevenueInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes from the persistent storage all MiscellaneousRevenueDetail entities which are related to the passed in entities, within this collection's transaction.</summary>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		''' <returns>Amount of deleted rows</returns>
		Public Function DeleteMultiManyToOne(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity) As Integer
			Dim dao As MiscellaneousRevenueDetailDAO = DAOFactory.CreateMiscellaneousRevenueDetailDAO()
			' This deletes in storage within this collection's Transaction, so it commits or rolls
			' back with that transaction. The collection itself is not passed, so entities it
			' already holds stay in it.
			Return CType(dao.DeleteMulti(Me.Transaction, miscellaneousIncomeInstance, miscellaneousRevenueInstance), Integer)
		End Function
		''' <summary>Updates in the persistent storage all MiscellaneousRevenueDetail entities which are related to the passed in entities, with the changed field values of the passed in entity, within this collection's transaction.</summary>
		''' <param name="entityWithNewValues">Entity whose changed fields are used to update the related entities.</param>
		''' <param name="miscellaneousIncomeInstance">related entity</param>
		''' <param name="miscellaneousRevenueInstance">related entity</param>
		''' <returns>Amount of updated rows</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As MiscellaneousRevenueDetailEntity, ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity) As Integer
			Dim dao As MiscellaneousRevenueDetailDAO = DAOFactory.CreateMiscellaneousRevenueDetailDAO()
			' Rows are chosen by the related entities, not by the contents of this collection. The
			' call runs in this collection's Transaction.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, miscellaneousIncomeInstance, miscellaneousRevenueInstance)
		End Function
		''' <summary>Retrieves in a DataTable all MiscellaneousRevenueDetail rows which match the filter.</summary>
		''' <param name="selectFilter">Predicate to filter the rows to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of rows to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <returns>Datatable with the retrieved rows</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' A page number and page size of 0 ask for no paging, so every matching row up to
			' maxNumberOfItemsToReturn comes back.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Retrieves in a DataTable all MiscellaneousRevenueDetail rows which match the filter.</summary>
		''' <param name="selectFilter">Predicate to filter the rows to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of rows to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">Collection with relations which are needed for the filters to be used.</param>
		''' <returns>Datatable with the retrieved rows</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Paging is off here as well. The relations are passed through so that filters can
			' refer to fields of related entities.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>Retrieves in a DataTable all MiscellaneousRevenueDetail rows which match the filter, optionally one page of them.</summary>
		''' <param name="selectFilter">Predicate to filter the rows to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of rows to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">Collection with relations which are needed for the filters to be used.</param>
		''' <param name="pageNumber">The page number to retrieve (one based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>Datatable with the retrieved rows</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so no collection instance or transaction is involved. The
			' query is built only from the arguments.
			Dim dao As MiscellaneousRevenueDetailDAO = DAOFactory.CreateMiscellaneousRevenueDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Function which selects a scalar value from the persistent storage. The value is requested using the expression to execute, which contains the function to execute already, and will be aggregated by the optional aggregate function to apply. If no aggregate function is set (None), it's expected the expression to execute results into a single value (e.g. SELECT value FROM ...the query... ). Be aware that the value of fieldIndex is used to determine the type of the scalar value returned.</summary>
		''' <param name="fieldIndex">Index of the field which is to be used for determining the type of the scalar value to read.</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the expression to execute</param>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex, ByVal aggregateToApply As AggregateFunction)  As Object
			' With no expression, no filter, no relations and no grouping, the aggregate runs over
			' the chosen field across the whole table. The field's own expression is still kept by
			' the rule below.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Function which selects a scalar value from the persistent storage. The value is requested using the expression to execute, which contains the function to execute already, and will be aggregated by the optional aggregate function to apply. If no aggregate function is set (None), it's expected the expression to execute results into a single value (e.g. SELECT value FROM ...the query... ). Be aware that the value of fieldIndex is used to determine the type of the scalar value returned.</summary>
		''' <param name="fieldIndex">Index of the field which is to be used for determining the type of the scalar value to read.</param>
		''' <param name="expressionToExecute">Expression to execute on the persistent storage.</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the expression to execute</param>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction)  As Object
			' No filter, relations or grouping are applied, so the aggregate spans all rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Function which selects a scalar value from the persistent storage. The value is requested using the expression to execute, which contains the function to execute already, and will be aggregated by the optional aggregate function to apply. If no aggregate function is set (None), it's expected the expression to execute results into a single value (e.g. SELECT value FROM ...the query... ). Be aware that the value of fieldIndex is used to determine the type of the scalar value returned.</summary>
		''' <param name="fieldIndex">Index of the field which is to be used for determining the type of the scalar value to read.</param>
		''' <param name="expressionToExecute">Expression to execute on the persistent storage.</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate)  As Object
			' No relations are passed, so Filter must only refer to fields of this entity.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Function which selects a scalar value from the persistent storage. The value is requested using the expression to execute, which contains the function to execute already, and will be aggregated by the optional aggregate function to apply. If no aggregate function is set (None), it's expected the expression to execute results into a single value (e.g. SELECT value FROM ...the query... ). Be aware that the value of fieldIndex is used to determine the type of the scalar value returned.</summary>
		''' <param name="fieldIndex">Index of the field which is to be used for determining the type of the scalar value to read.</param>
		''' <param name="expressionToExecute">Expression to execute on the persistent storage.</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="groupByClause">The group by clause for this query.</param>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal  groupByClause As IGroupByCollection)  As Object
			' Relations are Nothing here, so neither Filter nor groupByClause may refer to fields
			' of related entities.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Function which selects a scalar value from the persistent storage. The value is requested using the expression to execute, which contains the function to execute already, and will be aggregated by the optional aggregate function to apply. If no aggregate function is set (None), it's expected the expression to execute results into a single value (e.g. SELECT value FROM ...the query... ). Be aware that the value of fieldIndex is used to determine the type of the scalar value returned.</summary>
		''' <param name="fieldIndex">Index of the field which is to be used for determining the type of the scalar value to read.</param>
		''' <param name="expressionToExecute">Expression to execute on the persistent storage.</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="relations">Collection with relations which are needed for the filters to be used.</param>
		''' <param name="groupByClause">The group by clause for this query.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal  groupByClause As IGroupByCollection)  As Object
			' This is a single-field set built from fieldIndex. That field's type decides the type
			' of the returned value, so it must match what the expression yields.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression wins only when one is given. If the field has no expression,
			' it takes the argument even when that is Nothing. For example, if the field already
			' carries expression E and expressionToExecute is Nothing, E is kept. If the field has
			' none and the caller passes X, X is used.
			If (fields(0).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' This is the same rule for the aggregate: a caller's None never overwrites an
			' aggregate the field already has. For example, if the field has Sum and the caller
			' passes None, Sum stays. If the caller passes Count, Count replaces it.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (Not aggregateToApply = AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As MiscellaneousRevenueDetailDAO = DAOFactory.CreateMiscellaneousRevenueDetailDAO()

			' Only Filter, relations and groupByClause limit the query. The entities held in this
			' collection play no part in the result.
			Return dao.GetScalar(fields, Me.Transaction,Filter, relations, groupByClause)
		End Function

		''' <summary> creates the dao instance for this collection </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Every call returns a new DAO instance, so none is shared between operations.
			Return DAOFactory.CreateMiscellaneousRevenueDetailDAO()
		End Function

		''' <summary> Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The transaction is created with the requested isolation level and name. Fetches,
			' deletes, updates and scalar reads on this collection use it through Me.Transaction.
			Return New Transaction(levelOfIsolation, name)
		End Function


	End Class
End Namespace
