Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses


Namespace CollectionClasses
''' <summary>Collection class for storing and retrieving collections of StockAdjustmentEntity</summary>
<Serializable()>
Public Class StockAdjustmentCollection
	Inherits EntityCollectionBase(Of StockAdjustmentEntity)

	''' <summary>CTor. Creates a new StockAdjustmentCollection</summary>
	Public Sub New()
		' Elements are built by StockAdjustmentEntityFactory unless the factory-taking constructor
		' is used.
		MyBase.New(new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentEntityFactory())
	End Sub
	
	''' <summary>CTor. Creates a new StockAdjustmentCollection</summary>
	Public Sub New(initialContents As System.Collections.Generic.IList(Of StockAdjustmentEntity))
		MyBase.New(new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentEntityFactory())
		' The contents are added through AddRange only after the base constructor has set the
		' factory.
		Me.AddRange(initialContents)
	End Sub
	
	''' <summary>CTor. Creates a new StockAdjustmentCollection</summary>
	''' <param name="entityFactoryToUse">The element factory which can produce new elements of the type found in this collection</param>
	Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
		' This factory becomes EntityFactoryToUse, which the fetch methods pass to the DAO to
		' build elements.
		MyBase.New(entityFactoryToUse)
	End Sub


#If Not CF Then
	''' <summary>Protected CTor for deserialization</summary>
	''' <param name="info">The serialization info object to use.</param>
	''' <param name="context">The context to use for the deserialization.</param>
	Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
		' This constructor is compiled only when CF is not defined. The base class restores the
		' collection from info and context.
		MyBase.New(info, context)
	End Sub
#End If


	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="warehouseInstance">A instance used as filter for the result set.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(warehouseInstance As IEntity) As Boolean
		' The collection's MaxNumberOfItemsToReturn and SortClauses apply, with no extra filter
		' and no paging.
		Return Me.GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="warehouseInstance">A instance used as filter for the result set.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustment elements which are to be retrieved</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(warehouseInstance As IEntity, Filter As IPredicateExpression) As Boolean
		Return Me.GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="warehouseInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustment elements which are to be retrieved</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
		Return Me.GetMultiManyToOne(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="warehouseInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustment elements which are to be retrieved</param>
	''' <param name="pageNumber">Page number to retrieve (1-based) when doing paging. Ignored if 0.</param>
	''' <param name="pageSize">Page size of the page to retrieve when doing paging. Ignored if 0</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Overridable Function GetMultiManyToOne(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
		Dim doesEntityNeedToBeFetched as Boolean = false
		' The flag starts false, so it ends up true only when warehouseInstance is set. With
		' Nothing, the call falls back to a plain filtered fetch with no warehouse restriction.
		doesEntityNeedToBeFetched = doesEntityNeedToBeFetched OrElse warehouseInstance IsNot Nothing 
		
		If Not doesEntityNeedToBeFetched Then
			' The prefetch path argument is Nothing here, so this route never prefetches related
			' entities.
			Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
		Else
			' When SuppressClearInGetMulti is set, entities already in this collection are not
			' removed before the DAO fills it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
			' Me is handed to the DAO as the collection to fill. EntityFactoryToUse decides which
			' elements it builds, so a factory given to the constructor reaches this fetch.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, warehouseInstance, pageNumber, pageSize)
		End If
	End Function

	''' <summary>Deletes all related entities in a m:1 relationship by directly deleting them in the database through a deletes using a subquery. Does not target this collection but the database. </summary>
	''' <param name="warehouseInstance">instance to filter related entities on.</param>
	Public Function DeleteMultiManyToOne(warehouseInstance As IEntity) As Integer
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		' Only the database is touched. Entities already loaded in this collection are neither
		' removed nor changed, so they can stop matching the stored rows. The collection's
		' transaction is passed along with the filter instance.
		Return dao.DeleteMulti(MyBase.Transaction, warehouseInstance)
	End Function


	''' <summary>Updates all related entities in a m:1 relationship by directly updating them in the database through an update using a subquery. Does not target this collection but the database. </summary>
	''' <param name="entityWithNewValues">entity which contains the field(s) with new value(s) to update the entities matching the filter with</param>
	''' <param name="warehouseInstance">instance to filter related entities on.</param>
	Public Function UpdateMultiManyToOne(entityWithNewValues As StockAdjustmentEntity, warehouseInstance As IEntity) As Integer
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		' Entities loaded in this collection keep their old field values after this update, so
		' refetch them if they must show the new ones.
		Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, warehouseInstance)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance As IEntity) As Boolean
		' Page arguments 0, 0 turn paging off, and the collection's own MaxNumberOfItemsToReturn
		' and SortClauses apply.
		Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
		Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="pageNumber">Page number to retrieve (1-based) when doing paging. Ignored if 0.</param>
	''' <param name="pageSize">Page size of the page to retrieve when doing paging. Ignored if 0</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
		' Unlike GetMultiManyToOne, there is no fallback for a Nothing instance here. The
		' collection is cleared, unless suppressed, and the DAO query always runs.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		Return dao.GetMultiUsingInventoryItemCollectionViaStockAdjustmentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="prefetchPathToUse">the path to prefetch, overruling any set prefetch path at caller level. Ignored if null.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
		' The prefetch overloads take no page arguments, so a prefetch path cannot be combined
		' with paging through these methods.
		Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="prefetchPathToUse">the path to prefetch, overruling any set prefetch path at caller level. Ignored if null.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaStockAdjustmentDetail(inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		Return dao.GetMultiUsingInventoryItemCollectionViaStockAdjustmentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
	End Function

#Region "Custom Methods"

	''' <summary>Retrieves all StockAdjustmentEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
		' Nothing for relations and 0, 0 for the page mean no joins and no paging.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
	End Function

	''' <summary>Retrieves all StockAdjustmentEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <param name="relations">A collection of relations that are to be used when retrieving the related entities. </param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
	End Function

	''' <summary>Retrieves all StockAdjustmentEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <param name="relations">A collection of relations that are to be used when retrieving the related entities. </param>
	''' <param name="pageSize">Page size of the page to retrieve when doing paging. Ignored if 0</param>
	''' <param name="pageNumber">Page number to retrieve (1-based) when doing paging. Ignored if 0.</param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		' The DAO takes maxNumberOfItemsToReturn and sortClauses before selectFilter, which
		' differs from this method's parameter order. Keep the positions aligned when editing.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function


#End Region

	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentFieldIndex, aggregateToApply As AggregateFunction) As Object
		' No expression, filter, relations or group-by are passed, so only the aggregate chosen
		' here shapes the query.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
		' Relations are passed as Nothing, so this overload cannot filter on related entities. Use
		' the six-argument overload for that.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
	End Function
	
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overridable Overloads Function GetScalar(fieldIndex As StockAdjustmentFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
		' This is a one-slot field set, so the scalar query selects exactly one column: the field
		' at fieldIndex.
		Dim aggregatedField As New EntityFields(1)
		aggregatedField(0) = EntityFieldFactory.Create(fieldIndex)
		' The field's own expression is replaced when it has none or when the caller passes one,
		' so passing Nothing keeps an expression the field already carries. For a field with
		' expression E, Nothing leaves E in place and X replaces it with X.
		If aggregatedField(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
			aggregatedField(0).ExpressionToApply = expressionToExecute
		End If
		' The aggregate follows the same rule. AggregateFunction.None from the caller keeps any
		' aggregate already set on the field, and any other value overrides it. A field preset to
		' Sum stays Sum when None is passed and becomes Max when Max is passed.
		If aggregatedField(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
			aggregatedField(0).AggregateFunctionToApply = aggregateToApply
		End If
		
		Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
		' Me.Transaction is passed, so the aggregate is read within the collection's current
		' transaction when one is set.
		Return dao.GetScalar(aggregatedField, Me.Transaction, Filter, relations, groupByClause)
	End Function

	''' <summary>Creates the DAO instance for this type</summary>
	Protected Overrides Function CreateDAOInstance() As IDao
		' Supplies the DAO that the base class works through for its own operations.
		Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDAO()
	End Function

	''' <summary>Creates a new transaction object</summary>
	Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
		' Transactions created through this collection are the DAL's own Transaction type, built
		' with the given isolation level and name.
		Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
	End Function
	
End Class
End Namespace
