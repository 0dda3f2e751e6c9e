Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of CustomerDeliveryNoteEntity</summary>
	<Serializable()> _
	Public Class CustomerDeliveryNoteCollection
		Inherits EntityCollectionBase(Of CustomerDeliveryNoteEntity)
		Public Sub New()
			MyBase.New(new CustomerDeliveryNoteEntityFactory())
		End Sub

		''' <summary>CTor which takes an initial list of entities.</summary>
		''' <param name="initialContents">List of entities to start this collection off with. The entities will be stored in this collection, and won't be copied.</param>
		Public Sub New(initialContents As IList(Of CustomerDeliveryNoteEntity))
			MyBase.New(new CustomerDeliveryNoteEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor which accepts a custom entity factory so alternative entity constructors can be used (SelfServicing)</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		''' <summary>Retrieves in this CustomerDeliveryNoteCollection related entities of type 'CustomerEntity.Customer' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		Public Function GetMultiManyToOne(customerInstance As IEntity, warehouseInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses properties, so
			' whatever is set on the collection applies to this call.
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteCollection related entities of type 'CustomerEntity.Customer' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		Public Function GetMultiManyToOne(customerInstance As IEntity, warehouseInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Same defaults as the two-argument overload, with the caller's filter added.
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteCollection related entities of type 'CustomerEntity.Customer' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		Public Function GetMultiManyToOne(customerInstance As IEntity, warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteCollection related entities of type 'CustomerEntity.Customer' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		Public Overridable Function GetMultiManyToOne(customerInstance As IEntity, warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Fetching by relation needs at least one related instance. If both are Nothing, the
			' call falls back to a plain filtered fetch with no relation constraint, so passing
			' two Nothings is valid and is not an error.
			Dim AmbigiousStepsFilter As Boolean = False
		
			' Either instance being set is enough to take the relation path. Or evaluates both
			' sides, which is harmless here because the checks have no side effects.
			AmbigiousStepsFilter = AmbigiousStepsFilter Or (customerInstance IsNot Nothing)
			AmbigiousStepsFilter = AmbigiousStepsFilter Or (warehouseInstance IsNot Nothing)
			If Not AmbigiousStepsFilter Then
				' The Nothing passed here is the relations argument, so on this path the filter
				' may only reference CustomerDeliveryNote fields.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
		
			' When SuppressClearInGetMulti is set, entities already in the collection are kept
			' rather than removed before the fetch.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' This collection is handed to the DAO as the target. EntityFactoryToUse is passed
			' along, so a factory supplied through the factory constructor decides which entity
			' objects the fetch builds.
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			' Overloads without paging arguments pass 0 for both page number and page size. The
			' collection's Transaction is passed, so the fetch joins it when one is set.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, customerInstance, warehouseInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes entities related to the entities in this collection through the many-to-one relation of CustomerDeliveryNote->Customer</summary>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		Public Function DeleteMultiManyToOne(customerInstance As IEntity, warehouseInstance As IEntity) As Integer
			' Acts only on storage. The in-memory contents of this collection are neither cleared
			' nor changed. Unlike GetMultiManyToOne, there is no check for both instances being
			' Nothing; both are passed to the DAO as given.
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			' The Integer result is the value the DAO returns. Runs inside the collection's
			' Transaction when one is set.
			Return dao.DeleteMulti(MyBase.Transaction, customerInstance, warehouseInstance)
		End Function

		''' <summary>Updates entities directly in the persistent storage related to the entities in this collection through the many-to-one relation of CustomerDeliveryNote->Customer</summary>
		''' <param name="entityWithNewValues">Entity with the new values to set to the entities this collection represents. Should be of the same entity type as this collection represents.</param>
		''' <param name="customerInstance">the customerInstance to use</param>
		''' <param name="warehouseInstance">the warehouseInstance to use</param>
		''' <remarks>For all intents and purposes, the fields with their values set which are set on <paramref name="entityWithNewValues"/> will be affected with their values on all entities found in the database which match the filter. Which fields to update should be specified with the <paramref name="entityWithNewValues"/> object. To set a field to NULL, use the Clear() method on the fields.</remarks>
		Public Function UpdateMultiManyToOne(entityWithNewValues As CustomerDeliveryNoteEntity, customerInstance As IEntity, warehouseInstance As IEntity) As Integer
			' Entities already loaded in this collection are not refreshed by this call, so they
			' can differ from storage afterwards.
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			' entityWithNewValues goes first in the DAO call, ahead of the transaction, unlike the
			' delete call.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, customerInstance, warehouseInstance)
		End Function

		''' <summary> Retrieves in this collection all entities which are related via a many-to-many relation over a DB relation table, of type 'InventoryItem'</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to be used as a filter in the many-to-many relation.</param>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance As IEntity) As Boolean
			' Defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses, with
			' page number and page size both 0.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all entities which are related via a many-to-many relation over a DB relation table, of type 'InventoryItem'</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to be used as a filter in the many-to-many relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Retrieves in this collection all entities which are related via a many-to-many relation over a DB relation table, of type 'InventoryItem'</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to be used as a filter in the many-to-many relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' This many-to-many fetch takes no extra filter, and inventoryItemInstance has no
			' Nothing check before it is passed on.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			Return dao.GetMultiUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all entities which are related via a many-to-many relation over a DB relation table, of type 'InventoryItem'</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to be used as a filter in the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads have no paging arguments, so prefetching and paging cannot be
			' combined through these methods.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all entities which are related via a many-to-many relation over a DB relation table, of type 'InventoryItem'</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to be used as a filter in the many-to-many relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clearing rule as the paged variant: with SuppressClearInGetMulti set, existing
			' entities remain and the fetched ones are added alongside them.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			Return dao.GetMultiUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function


#Region "GetMultiAsDataTable"

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' Shared, so no collection instance and no collection Transaction are involved. The
			' query runs outside any transaction held by a collection.
			Return CustomerDeliveryNoteCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="relations">The set of related entities to include in the loading of this entity</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			Return CustomerDeliveryNoteCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="relations">The set of related entities to include in the loading of this entity</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' A DataTable is returned instead of entities. No collection is filled or cleared.
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			' The DAO takes the filter after the sort clauses, not first as in this method's
			' signature. Keep that order in mind when changing either side.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "GetScalar Functions"

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Passing Nothing for the expression keeps any expression the field already carries.
			' See the rules in the six-argument overload.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		''' <param name="groupByClause">Extra GroupByNode to create groups around the value returned by aggregateToApply</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations are Nothing here. A filter or grouping that references other entities
			' needs the six-argument overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		''' <param name="relations">A collection of relations which are necessary for the Filter, GroupBy clause or the aggregate function</param>
		''' <param name="groupByClause">Extra GroupByNode to create groups around the value returned by aggregateToApply</param>
		Public Overridable Function GetScalar(fieldIndex As CustomerDeliveryNoteFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A single-field set: the aggregate is computed over exactly one field or expression.
			Dim scalarQualifier As New EntityFields(1)
			scalarQualifier(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression replaces the field's own. If the caller passes Nothing, an
			' expression already on the field is kept. If the field has none, Nothing is written,
			' which changes nothing.
			if scalarQualifier(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				scalarQualifier(0).ExpressionToApply = expressionToExecute
			End If
			' A caller's aggregate replaces the field's own unless the caller passes None. For
			' example, a field already set to Sum stays Sum when None is passed, and becomes Max
			' when Max is passed.
			if scalarQualifier(0).AggregateFunctionToApply=AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None	Then
				scalarQualifier(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As CustomerDeliveryNoteDAO = DAOFactory.CreateCustomerDeliveryNoteDAO()
			' The result is returned as Object, straight from the DAO, with no conversion.
			Return dao.GetScalar(scalarQualifier, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
#End Region
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>A new DAO instance of the type needed for this class.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO is created on every call; no instance is cached between calls.
			Return DAOFactory.CreateCustomerDeliveryNoteDAO()
		End Function
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to start the transaction with.</param>
		''' <param name="name">Name for the transaction</param>
		''' <returns>A new ITransaction instance</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' A new Transaction is created with the given isolation level and name on every call.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
