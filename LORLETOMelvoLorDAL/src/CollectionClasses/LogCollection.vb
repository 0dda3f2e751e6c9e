Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace CollectionClasses
	''' <summary>Collection class for holding LogEntity objects. </summary>
	<Serializable()> _
	Public Class LogCollection
		Inherits EntityCollectionBase(Of LogEntity)

#Region "Class Constructors"
		''' <summary>CTor. Creates a new, empty collection</summary>
		Public Sub New()
			' Every fetch into this collection builds LogEntity instances with this factory,
			' unless another one is given to the IEntityFactory constructor.
			MyBase.New(New LogEntityFactory())
		End Sub

		''' <summary>CTor.</summary>
		''' <param name="initialContents">The initial contents of this collection</param>
		Public Sub New(ByVal initialContents As IList(Of LogEntity))
			MyBase.New(New LogEntityFactory())
			' The collection starts out holding the given entities rather than the result of a
			' fetch.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new, empty collection using the passed in IEntityFactory</summary>
		''' <param name="entityFactoryToUse">The IEntityFactory to use for creating new EntityBase instances in the collection or materialization</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The factory passed here decides which type fetched log rows are built as.
			MyBase.New(entityFactoryToUse)
		End Sub
		
		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Needed because the class is marked Serializable. The base restores its state from
			' info.
			MyBase.New(info, context)
		End Sub
#End Region

	
#Region "Custom Methods"

		''' <summary>Retrieves all entities of type 'LogEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection Transaction is used. Passes no relations and 0 for both
			' page arguments, which the library reads as no paging.
			Return LogCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves all entities of type 'LogEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <param name="relations">Relations object which is used to determine relations. Construct these objects with RelationFactory classes. If not used, specify Nothing.</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Equivalent to the full overload with page number and page size of 0.
			Return LogCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves all entities of type 'LogEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <param name="relations">Relations object which is used to determine relations. Construct these objects with RelationFactory classes. If not used, specify Nothing.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As LogDAO = DAOFactory.CreateLogDAO()
			' The DAO takes the limit and sort ahead of the filter, an order that differs from
			' this method's parameters.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LogEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Function GetScalar(ByVal fieldIndex As LogFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no filter, the aggregate covers every Log row in the database, not only those
			' held in this collection.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LogEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		Public Function GetScalar(ByVal fieldIndex As LogFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LogEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		Public Function GetScalar(ByVal fieldIndex As LogFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LogEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		''' <param name="groupByClause">Group-By information to impose aggregate grouping.</param>
		Public Function GetScalar(ByVal fieldIndex As LogFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations goes in as Nothing, so a Filter on fields of other entities needs the
			' six-argument overload.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LogEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		''' <param name="relations">Specifies the relations to specify extra join statements.</param>
		''' <param name="groupByClause">Group-By information to impose aggregate grouping.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As LogFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A single field, so each call aggregates one column.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A passed expression replaces one the field arrives with, and Nothing keeps it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' An aggregate already on the field survives a passed None. For example, a preset Max
			' with None still yields the maximum.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LogDAO = DAOFactory.CreateLogDAO()
			' Runs in the collection's Transaction. Nothing for Filter, relations or groupByClause
			' leaves out that part of the query.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

		''' <summary>Creates the DAO instance responsible for retrieving entities in this collection.</summary>
		''' <returns>the requested IDao instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Supplies the DAO the base class uses for its inherited operations on Log rows.
			Return DAOFactory.CreateLogDAO()
		End Function

		''' <summary>CreateTransaction creates a new instance of the Transaction object.</summary>
		''' <param name="levelOfIsolation">IsolationLevel</param>
		''' <param name="name">Name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started through this collection use the project's Transaction class
			' with the given isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
