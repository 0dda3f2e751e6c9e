' Provides a typed, serializable collection of StockWasteDetailEntity objects that are read and
' changed through StockWasteDetailDAO by way of two related entities, an inventory item and a
' stock waste, or returned as a DataTable or a single aggregate value. Each call builds a fresh
' DAO and passes the base Transaction. Short overloads default to the base limit and sort, with
' zero for page number and size. Fetches clear current items unless SuppressClearInGetMulti is
' set.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses

	<Serializable()> _
	Public Class StockWasteDetailCollection
		Inherits EntityCollectionBase(Of StockWasteDetailEntity)
		''' <summary>
		''' Registers a StockWasteDetailEntityFactory with the base class; the list constructor
		''' chains here before AddRange so the factory exists first.
		''' </summary>
		Public Sub New()
			MyBase.New(New StockWasteDetailEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As IList(Of StockWasteDetailEntity))
			Me.New()

			AddRange(initialContents)
		End Sub

		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
#If Not CF Then

		''' <summary>
		''' Deserialization constructor, present only when the CF symbol is not defined.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
#End If

		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity) As Boolean

			Return GetMultiManyToOne(inventoryItemInstance, stockWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

			Return GetMultiManyToOne(inventoryItemInstance, stockWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		Public Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

			Return GetMultiManyToOne(inventoryItemInstance, stockWasteInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Worker for all GetMultiManyToOne overloads: the DAO path is taken when at least one of
		''' the two related entities is given, and both are passed on as they are.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim toReturn As Boolean = False
			' The two Or steps make toReturn True if either entity is not Nothing. Example:
			' inventory item given and stock waste Nothing gives True, so the DAO receives the
			' item plus a Nothing stock waste; both Nothing gives False and the base GetMulti with
			' only Filter.
			toReturn = toReturn Or Not (inventoryItemInstance Is Nothing)
			toReturn = toReturn Or Not (stockWasteInstance Is Nothing)

			If Not toReturn Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Clears before the DAO fills Me unless SuppressClearInGetMulti is set, in which
				' case current items remain.
				If Not MyBase.SuppressClearInGetMulti Then
					Me.Clear()
				End If
				Dim dao As StockWasteDetailDAO = DAOFactory.CreateStockWasteDetailDAO()
				Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, inventoryItemInstance, stockWasteInstance, pageNumber, pageSize)
			End If
		End Function

		''' <summary>
		''' Hands both related entities to the DAO's DeleteMulti in the current Transaction and
		''' returns its integer result; the collection's own items are not changed here.
		''' </summary>
		Public Overloads Function DeleteMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity) As Integer

			Dim dao As StockWasteDetailDAO = DAOFactory.CreateStockWasteDetailDAO()
			Return dao.DeleteMulti(MyBase.Transaction, inventoryItemInstance, stockWasteInstance)
		End Function

		''' <summary>
		''' Same pairing for UpdateMulti, with entityWithNewValues carrying the values to write;
		''' both entities go through as given, without a check for Nothing.
		''' </summary>
		Public Overloads Function UpdateMultiManyToOne(ByVal entityWithNewValues As StockWasteDetailEntity, ByVal inventoryItemInstance As IEntity, ByVal stockWasteInstance As IEntity) As Integer

			Dim dao As StockWasteDetailDAO = DAOFactory.CreateStockWasteDetailDAO()
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, inventoryItemInstance, stockWasteInstance)
		End Function

		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable

			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable

			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' Shared worker that creates its own DAO without any Transaction and reorders the
		''' arguments to the DAO's limit, sort, filter order.
		''' </summary>
		Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As StockWasteDetailDAO = DAOFactory.CreateStockWasteDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As StockWasteDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Passes Nothing for relations and moves groupByClause into the last position.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Builds a single-field set for fieldIndex and asks the DAO for one aggregated value in
		''' the current Transaction.
		''' </summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As StockWasteDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept unless expressionToExecute is given; with no own
			' expression, the argument is assigned even if it is Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A preset aggregate survives None from the caller, and any other value replaces it.
			' Example: a field preset to Count with None stays Count, while Sum makes it Sum.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As StockWasteDetailDAO = DAOFactory.CreateStockWasteDetailDAO()
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully functional DAO object for this entity collection
		''' </returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockWasteDetailDAO()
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
