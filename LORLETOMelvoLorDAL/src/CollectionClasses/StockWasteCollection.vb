' Provides a typed, serializable collection of StockWasteEntity objects that are loaded, deleted
' and updated through StockWasteDAO. Rows can be selected by a related warehouse entity, reached
' from an inventory item through stock waste detail rows, or returned as a DataTable or as a
' single aggregate value. Each data method builds a fresh DAO from DAOFactory and hands it the
' base class's current Transaction, so the call joins whatever transaction is set on the
' collection at that moment. Short overloads fill in defaults and end in one Overridable worker
' per operation.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses

	''' <summary>
	''' Marked Serializable; deserialization goes through the protected constructor taking
	''' SerializationInfo, which exists only when the CF symbol is not defined.
	''' </summary>
	<Serializable()> _
	Public Class StockWasteCollection
		Inherits EntityCollectionBase(Of StockWasteEntity)
		''' <summary>
		''' Registers a StockWasteEntityFactory with the base class; the fetch methods below hand it
		''' to the DAO as EntityFactoryToUse.
		''' </summary>
		Public Sub New()
			MyBase.New(New StockWasteEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As IList(Of StockWasteEntity))
			' Chains to the default constructor first so the entity factory is in place before
			' AddRange adds the given items.
			Me.New()

			AddRange(initialContents)
		End Sub

		''' <summary>
		''' Lets a caller substitute another entity factory, which the fetches below then pass along
		''' as EntityFactoryToUse.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
#If Not CF Then

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
#End If

		Public Overloads Function GetMultiManyToOne(ByVal warehouseInstance As IEntity) As Boolean

			' Takes the limit and sort order from the collection's base properties, with no extra
			' filter and zero for page number and size.
			Return GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		Public Overloads Function GetMultiManyToOne(ByVal warehouseInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

			Return GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		Public Overloads Function GetMultiManyToOne(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

			Return GetMultiManyToOne(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Worker for all GetMultiManyToOne overloads. With no warehouse entity it falls back to
		''' the base GetMulti using only Filter and no prefetch path; otherwise it passes both the
		''' warehouse entity and Filter to the DAO, which fills this collection.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim toReturn As Boolean = False
			' toReturn here only records whether a warehouse entity was supplied and is not the
			' method's result. Example: warehouseInstance = Nothing gives False, so the GetMulti
			' branch runs.
			toReturn = toReturn Or Not (warehouseInstance Is Nothing)

			If Not toReturn Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Current items are cleared before the DAO fills Me, unless the base
				' SuppressClearInGetMulti flag is set, in which case they are left in place.
				If Not MyBase.SuppressClearInGetMulti Then
					Me.Clear()
				End If
				Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
				Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, warehouseInstance, pageNumber, pageSize)
			End If
		End Function

		''' <summary>
		''' Runs the DAO's DeleteMulti for the given warehouse entity in the current Transaction and
		''' returns its integer result; this collection's items are not touched here.
		''' </summary>
		Public Overloads Function DeleteMultiManyToOne(ByVal warehouseInstance As IEntity) As Integer

			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.DeleteMulti(MyBase.Transaction, warehouseInstance)
		End Function

		''' <summary>
		''' entityWithNewValues supplies the values and warehouseInstance the related entity for the
		''' DAO's UpdateMulti, also in the current Transaction, leaving this collection's items
		''' unchanged.
		''' </summary>
		Public Overloads Function UpdateMultiManyToOne(ByVal entityWithNewValues As StockWasteEntity, ByVal warehouseInstance As IEntity) As Integer

			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, warehouseInstance)
		End Function

		Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(ByVal inventoryItemInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Unlike GetMultiManyToOne, there is no branch on a missing inventory item: the collection
		''' is cleared (unless suppressed) and the instance goes straight to the DAO.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.GetMultiUsingInventoryItemCollectionViaStockWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		Public Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-path variant with the same clearing rule; it calls the DAO overload that takes
		''' a prefetch path instead of a page number and size.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingInventoryItemCollectionViaStockWasteDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.GetMultiUsingInventoryItemCollectionViaStockWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Shared and Shadows, so these hide the base members of this name and return a DataTable
		''' without filling any collection instance.
		''' </summary>
		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable

			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable

			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' Creates its own DAO and passes no Transaction; the DAO takes the limit and sort before
		''' the filter, the reverse of this method's parameter order.
		''' </summary>
		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' Passes Nothing for relations and moves groupByClause into the last position.
		''' </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Builds a one-field set for fieldIndex and asks the DAO for a single aggregated value in
		''' the current Transaction.
		''' </summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As StockWasteFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is replaced only when expressionToExecute is given; if
			' the field has none, the argument is assigned even when it is Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. Example: a field preset to Sum with aggregateToApply =
			' None stays Sum, while passing Max makes it Max.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As StockWasteDAO = DAOFactory.CreateStockWasteDAO()
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully functional DAO object for this entity collection
		''' </returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockWasteDAO()
		End Function

		''' <summary>
		''' Creates a new Transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class

End Namespace
