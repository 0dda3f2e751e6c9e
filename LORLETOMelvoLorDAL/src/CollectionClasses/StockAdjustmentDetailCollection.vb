Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace CollectionClasses
''' <summary>Collection class for storing and retrieving collections of StockAdjustmentDetailEntity</summary>
<Serializable()>
Public Class StockAdjustmentDetailCollection
	Inherits EntityCollectionBase(Of StockAdjustmentDetailEntity)

	''' <summary>CTor. Creates a new StockAdjustmentDetailCollection</summary>
	Public Sub New()
		' StockAdjustmentDetailEntityFactory builds elements unless the factory-taking constructor
		' is used.
		MyBase.New(new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentDetailEntityFactory())
	End Sub
	
	''' <summary>CTor. Creates a new StockAdjustmentDetailCollection</summary>
	Public Sub New(initialContents As System.Collections.Generic.IList(Of StockAdjustmentDetailEntity))
		MyBase.New(new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentDetailEntityFactory())
		' The contents are added only after the base constructor has set the factory.
		Me.AddRange(initialContents)
	End Sub
	
	''' <summary>CTor. Creates a new StockAdjustmentDetailCollection</summary>
	''' <param name="entityFactoryToUse">The element factory which can produce new elements of the type found in this collection</param>
	Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
		' The supplied factory becomes EntityFactoryToUse, which every DAO fetch in this class
		' receives.
		MyBase.New(entityFactoryToUse)
	End Sub


#If Not CF Then
	''' <summary>Protected CTor for deserialization</summary>
	''' <param name="info">The serialization info object to use.</param>
	''' <param name="context">The context to use for the deserialization.</param>
	Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
		' This constructor is compiled only when CF is not defined, and restores the collection
		' through the base class.
		MyBase.New(info, context)
	End Sub
#End If


	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentDetailEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="stockAdjustmentInstance">A instance used as filter for the result set.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity) As Boolean
		' Uses the collection's MaxNumberOfItemsToReturn and SortClauses, with no extra filter and
		' no paging.
		Return Me.GetMultiManyToOne(inventoryItemInstance, stockAdjustmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentDetailEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="stockAdjustmentInstance">A instance used as filter for the result set.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustmentDetail elements which are to be retrieved</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity, Filter As IPredicateExpression) As Boolean
		Return Me.GetMultiManyToOne(inventoryItemInstance, stockAdjustmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentDetailEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="stockAdjustmentInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustmentDetail elements which are to be retrieved</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Function GetMultiManyToOne(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
		Return Me.GetMultiManyToOne(inventoryItemInstance, stockAdjustmentInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
	End Function

	''' <summary>Gets this collection as a typed collection. Calls a base method in EntityCollectionBase(Of StockAdjustmentDetailEntity)</summary>
	''' <param name="inventoryItemInstance">A instance used as filter for the result set.</param>
	''' <param name="stockAdjustmentInstance">A instance used as filter for the result set.</param>
	''' <param name="sortClauses">Extra sort clauses to be used in the sort operation on the database. Will be appended before the already defined sort clauses</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will return when using this overload.</param>
	''' <param name="Filter">Additional filter to filter StockAdjustmentDetail elements which are to be retrieved</param>
	''' <param name="pageNumber">Page number to retrieve (1-based) when doing paging. Ignored if 0.</param>
	''' <param name="pageSize">Page size of the page to retrieve when doing paging. Ignored if 0</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Overridable Function GetMultiManyToOne(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
		Dim doesEntityNeedToBeFetched as Boolean = false
		' The flag starts false, so either instance alone is enough to take the DAO route, and the
		' other is passed on as Nothing. Only when both are Nothing does the call fall back to a
		' plain filtered fetch with no item or adjustment restriction.
		doesEntityNeedToBeFetched = doesEntityNeedToBeFetched OrElse inventoryItemInstance IsNot Nothing OrElse stockAdjustmentInstance IsNot Nothing 
		
		If Not doesEntityNeedToBeFetched Then
			' No prefetch path is passed, so this route never prefetches related entities.
			Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
		Else
			' With SuppressClearInGetMulti set, entities already held stay in the collection while
			' the DAO adds the fetched ones.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
			' Me is the collection the DAO fills, and EntityFactoryToUse determines the element
			' type it creates.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, inventoryItemInstance, stockAdjustmentInstance, pageNumber, pageSize)
		End If
	End Function

	''' <summary>Deletes all related entities in a m:1 relationship by directly deleting them in the database through a deletes using a subquery. Does not target this collection but the database. </summary>
	''' <param name="inventoryItemInstance">instance to filter related entities on.</param>
	''' <param name="stockAdjustmentInstance">instance to filter related entities on.</param>
	Public Function DeleteMultiManyToOne(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity) As Integer
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
		' Only database rows are deleted. Entities loaded in this collection remain in it, and the
		' collection's transaction is passed to the DAO.
		Return dao.DeleteMulti(MyBase.Transaction, inventoryItemInstance, stockAdjustmentInstance)
	End Function


	''' <summary>Updates all related entities in a m:1 relationship by directly updating them in the database through an update using a subquery. Does not target this collection but the database. </summary>
	''' <param name="entityWithNewValues">entity which contains the field(s) with new value(s) to update the entities matching the filter with</param>
	''' <param name="inventoryItemInstance">instance to filter related entities on.</param>
	''' <param name="stockAdjustmentInstance">instance to filter related entities on.</param>
	Public Function UpdateMultiManyToOne(entityWithNewValues As StockAdjustmentDetailEntity, inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity) As Integer
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
		' Loaded entities keep their previous values after this database update, so refetch them
		' when current values matter.
		Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, inventoryItemInstance, stockAdjustmentInstance)
	End Function


#Region "Custom Methods"

	''' <summary>Retrieves all StockAdjustmentDetailEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
		' Nothing for relations and 0, 0 for the page mean no joins and no paging.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
	End Function

	''' <summary>Retrieves all StockAdjustmentDetailEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <param name="relations">A collection of relations that are to be used when retrieving the related entities. </param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
	End Function

	''' <summary>Retrieves all StockAdjustmentDetailEntity rows which match the filter specified as a DataTable.</summary>
	''' <param name="selectFilter">Predicate expression which determines which entities to return.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum amount of elements that this method should return.</param>
	''' <param name="sortClauses">Specifies the order in which the elements should be sorted. Supply Nothing/Null if no sortclauses are to be supplied, however when using paged fetches it's mandatory to supply sortClauses. </param>
	''' <param name="relations">A collection of relations that are to be used when retrieving the related entities. </param>
	''' <param name="pageSize">Page size of the page to retrieve when doing paging. Ignored if 0</param>
	''' <param name="pageNumber">Page number to retrieve (1-based) when doing paging. Ignored if 0.</param>
	''' <returns>DataTable with the rows requested.</returns>
	Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
		' The DAO expects maxNumberOfItemsToReturn and sortClauses ahead of selectFilter, so keep
		' this order when editing.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function


#End Region

	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
		' No expression, filter, relations or group-by are passed, so only the chosen aggregate
		' shapes the query.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
	End Function
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overloads Function GetScalar(fieldIndex As StockAdjustmentDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
		' Relations are passed as Nothing, so filtering on related entities needs the six-argument
		' overload.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
	End Function
	
	''' <summary>Gets the scalar value of the aggregate specified by aggregateToApply.</summary>
	Public Overridable Overloads Function GetScalar(fieldIndex As StockAdjustmentDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
		' A single-field set, so the scalar query returns one column: the field at fieldIndex.
		Dim aggregatedField As New EntityFields(1)
		aggregatedField(0) = EntityFieldFactory.Create(fieldIndex)
		' The field's expression is replaced when it has none or when one is passed, so Nothing
		' keeps an existing expression. With expression E on the field, Nothing leaves E and X
		' applies X.
		If aggregatedField(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
			aggregatedField(0).ExpressionToApply = expressionToExecute
		End If
		' A caller's AggregateFunction.None keeps an aggregate already on the field, and any other
		' value overrides it. A preset Count stays Count on None and becomes Sum on Sum.
		If aggregatedField(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
			aggregatedField(0).AggregateFunctionToApply = aggregateToApply
		End If
		
		Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.StockAdjustmentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
		' The aggregate is read within Me.Transaction when one is set.
		Return dao.GetScalar(aggregatedField, Me.Transaction, Filter, relations, groupByClause)
	End Function

	''' <summary>Creates the DAO instance for this type</summary>
	Protected Overrides Function CreateDAOInstance() As IDao
		' Supplies the DAO that the base class uses for its own operations.
		Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateStockAdjustmentDetailDAO()
	End Function

	''' <summary>Creates a new transaction object</summary>
	Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
		' Transactions created through this collection use the DAL's Transaction type with the
		' given isolation level and name.
		Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
	End Function
	
End Class
End Namespace
