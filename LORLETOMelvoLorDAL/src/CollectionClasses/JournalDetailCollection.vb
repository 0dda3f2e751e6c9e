Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace CollectionClasses
	''' <summary>
	''' Collection class for EntityType JournalDetailEntity 
	''' </summary>
	<Serializable()> _
	Public Class JournalDetailCollection
		Inherits EntityCollectionBase(Of JournalDetailEntity)

#Region "Class Constructors"

		''' <summary> CTor</summary>
		Public Sub New()
			' The default factory builds JournalDetailEntity objects for every fetch into this
			' collection.
			MyBase.New(New JournalDetailEntityFactory())
		End Sub

		''' <summary> CTor, initializing the collection with the objects in the list specified through <paramref name="initialContents"/></summary>
		Public Sub New(initialContents As System.Collections.Generic.IList(Of JournalDetailEntity))
			MyBase.New(New JournalDetailEntityFactory())
			' The given entities are added after the base is set up with its factory.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Uses the supplied factory as the collection's EntityFactory.</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The supplied factory is used for every entity later created by fetches into this
			' collection.
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>Constructor which is used for serialization.</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Needed so the serializer can rebuild the collection from its stored state.
			MyBase.New(info, context)
		End Sub
#End Region

#Region "Custom Collection Functionality"

		''' <summary> Retrieves in this collection all JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.
		''' Any previously present entities of this collection are removed.</summary>
		''' <param name="accountInstance">Account instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="journalInstance">Journal instance to be used as filter for the JournalDetail entities to load</param>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, journalInstance As IEntity) As Boolean
			' Uses the collection's own item limit and sort clauses, with no extra filter and 0
			' for both page arguments.
			Return GetMultiManyToOne(accountInstance, journalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary> Retrieves in this collection all JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.
		''' Any previously present entities of this collection are removed.</summary>
		''' <param name="accountInstance">Account instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="journalInstance">Journal instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="Filter">Extra filter to limit the JournalDetail entities to load</param>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, journalInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Uses the collection's own item limit and sort clauses, and 0 for both page
			' arguments.
			Return GetMultiManyToOne(accountInstance, journalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary> Retrieves in this collection all JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.
		''' Any previously present entities of this collection are removed.</summary>
		''' <param name="accountInstance">Account instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="journalInstance">Journal instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Pass Nothing if sorting is irrelevant</param>
		''' <param name="Filter">Extra filter to limit the JournalDetail entities to load</param>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, journalInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' Passes 0 for both page arguments.
			Return GetMultiManyToOne(accountInstance, journalInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary> Retrieves in this collection all JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.
		''' Any previously present entities of this collection are removed.</summary>
		''' <param name="accountInstance">Account instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="journalInstance">Journal instance to be used as filter for the JournalDetail entities to load</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Pass Nothing if sorting is irrelevant</param>
		''' <param name="Filter">Extra filter to limit the JournalDetail entities to load</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(accountInstance As IEntity, journalInstance As IEntity, maxNumberOfItemsToReturn As Int64, _
				sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim caller As JournalDetailDAO 
			Dim toFetch As Boolean = False
			' The related fetch runs when at least one of the two instances is set. When both are
			' Nothing, the call falls back to a plain GetMulti with only Filter, so passing no
			' instances never fails. It loads every row that Filter allows, up to the limit.
			toFetch = toFetch OrElse (accountInstance IsNot Nothing)
			toFetch = toFetch OrElse (journalInstance IsNot Nothing)
			If Not toFetch  Then
				' no root entity available
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			
			' On the related path the collection is emptied here before the DAO adds rows. If
			' SuppressClearInGetMulti is set, the fetched entities are appended to what the
			' collection already holds, and duplicates of rows already loaded are possible.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			caller = DAOFactory.CreateJournalDetailDAO()
			' This collection is passed as the target, so the DAO fills it in place. New entities
			' are built through EntityFactoryToUse. Filter narrows the rows further on top of the
			' account and journal instances. The shorter overloads pass 0 for both page arguments.
			Return caller.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, journalInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes in a single call the set of JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.</summary>
		''' <param name="accountInstance">Account instance used to filter the set of JournalDetail entities to remove</param>
		''' <param name="journalInstance">Journal instance used to filter the set of JournalDetail entities to remove</param>
		''' <returns>The amount of deleted elements</returns>
		Public Function DeleteMultiManyToOne(accountInstance As IEntity, journalInstance As IEntity) As Integer
			Dim caller As JournalDetailDAO = DAOFactory.CreateJournalDetailDAO()
			' The rows are deleted straight in the database by the account and journal filters.
			' This collection's contents are not passed, so entities already loaded here stay in
			' memory unchanged. The call runs in the collection's Transaction when one is set.
			Return caller.DeleteMulti(Me.Transaction, accountInstance, journalInstance)
		End Function
		''' <summary> Updates in a single call the set of JournalDetailEntity objects which have a relation of type N:1 with the passed in Account instance.</summary>
		''' <param name="entityWithNewValues">EntityFields object which contains the new value(s). A value can be set by calling EntityFields.SetNewFieldValue().</param>
		''' <param name="accountInstance">Account instance used to filter the set of JournalDetail entities to update</param>
		''' <param name="journalInstance">Journal instance used to filter the set of JournalDetail entities to update</param>
		''' <returns>The amount of updated elements</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As JournalDetailEntity, accountInstance As IEntity, journalInstance As IEntity) As Integer
			Dim caller As JournalDetailDAO = DAOFactory.CreateJournalDetailDAO()
			' entityWithNewValues only supplies the changed field values for every matching row.
			' It is not itself saved. Entities already loaded in this collection are not refreshed
			' by the update.
			Return caller.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, journalInstance)
		End Function

		''' <summary>Performs a projection operation on the contained JournalDetail entities using the currently set sort directives in the collection</summary>
		''' <param name="selectFilter">Filter to apply to the JournalDetail entities to get the data to project for</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Pass Nothing if sorting is irrelevant</param>
		''' <returns>DataTable with the result of the projection, ready for databinding</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' No relations are joined, and 0 is passed for both page arguments.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Performs a projection operation on the contained JournalDetail entities using the currently set sort directives in the collection</summary>
		''' <param name="selectFilter">Filter to apply to the JournalDetail entities to get the data to project for</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Pass Nothing if sorting is irrelevant</param>
		''' <param name="relations">An IRelationCollection detailing what relations should be followed when joining relations which influence the query result</param>
		''' <returns>DataTable with the result of the projection, ready for databinding</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Passes 0 for both page arguments.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>Performs a projection operation on the contained JournalDetail entities using the currently set sort directives in the collection</summary>
		''' <param name="selectFilter">Filter to apply to the JournalDetail entities to get the data to project for</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ordering the entities returned. Pass Nothing if sorting is irrelevant</param>
		''' <param name="relations">An IRelationCollection detailing what relations should be followed when joining relations which influence the query result</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>DataTable with the result of the projection, ready for databinding</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, _
			relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Dim caller As JournalDetailDAO = DAOFactory.CreateJournalDetailDAO()
			' The DAO takes the filter third, after the limit and sort clauses, unlike this
			' method's own parameter order. Keep the mapping in step when editing. This method is
			' Shared, so no collection Transaction is involved.
			Return caller.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Performs a scalar query, which is a query which returns a single value, on the persistent storage. Example: ("SELECT COUNT(EmployeeID) FROM Employee WHERE Country = 'USA'")</summary>
		''' <param name="fieldIndex">Field to execute the aggregate on</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. COUNT, SUM</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(fieldIndex As JournalDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			' No expression, filter, relations or grouping is applied, so the aggregate covers
			' every JournalDetail row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Performs a scalar query, which is a query which returns a single value, on the persistent storage. Example: ("SELECT COUNT(EmployeeID) FROM Employee WHERE Country = 'USA'")</summary>
		''' <param name="fieldIndex">Field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. COUNT, SUM</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(fieldIndex As JournalDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Performs a scalar query, which is a query which returns a single value, on the persistent storage. Example: ("SELECT COUNT(EmployeeID) FROM Employee WHERE Country = 'USA'")</summary>
		''' <param name="fieldIndex">Field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. COUNT, SUM</param>
		''' <param name="Filter">The filter to apply</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(fieldIndex As JournalDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Performs a scalar query, which is a query which returns a single value, on the persistent storage. Example: ("SELECT COUNT(EmployeeID) FROM Employee WHERE Country = 'USA'")</summary>
		''' <param name="fieldIndex">Field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. COUNT, SUM</param>
		''' <param name="Filter">The filter to apply</param>
		''' <param name="groupByClause">The group by clause to apply</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(fieldIndex As JournalDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing, so the filter and grouping can only use
			' JournalDetail's own fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Performs a scalar query, which is a query which returns a single value, on the persistent storage. Example: ("SELECT COUNT(EmployeeID) FROM Employee WHERE Country = 'USA'")</summary>
		''' <param name="fieldIndex">Field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="aggregateToApply">The aggregate function to apply, e.g. COUNT, SUM</param>
		''' <param name="Filter">The filter to apply</param>
		''' <param name="relations">Relations to join</param>
		''' <param name="groupByClause">The group by clause to apply</param>
		''' <returns>the scalar value requested</returns>
		Public Overridable Function GetScalar(fieldIndex As JournalDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' Holds exactly one field, at index 0, which carries the aggregate for the scalar
			' query.
			Dim fieldsToAggregate As EntityFields = New EntityFields(1)
			fieldsToAggregate(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is replaced only if it has none, or if the caller passed
			' one. Passing Nothing keeps any expression the created field already carries.
			If fieldsToAggregate(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fieldsToAggregate(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. If the field already has Sum and the caller passes
			' None, Sum stays. If the caller passes Count, Count replaces it.
			If fieldsToAggregate(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fieldsToAggregate(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim caller As JournalDetailDAO = DAOFactory.CreateJournalDetailDAO()
			' The query runs inside this collection's Transaction when one is set. The result is
			' returned as a plain Object, so callers must convert it to the type they expect.
			Return caller.GetScalar(fieldsToAggregate, Me.Transaction, Filter, relations, groupByClause)
		End Function
#End Region

#Region "Custom DAO Commands"


#End Region

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this to get the JournalDetail DAO for its own fetch and save
			' work.
			Return DAOFactory.CreateJournalDetailDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Fully initialized ITransaction instance</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' Returns the project's own Transaction type, built with the given isolation level and
			' name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
