Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of FinalAccountEntity objects in the database.</summary>
	<Serializable()> _
	Public Class FinalAccountCollection 
		Inherits EntityCollectionBase(Of FinalAccountEntity)

		''' <summary>Initializes a new instance of the <see cref="FinalAccountCollection" /> class.</summary>
		Public Sub New()
			' Each collection gets its own factory instance, so fetched rows become
			' FinalAccountEntity objects.
			MyBase.New(New FinalAccountEntityFactory())
		End Sub

		''' <summary>Initializes a new instance of the <see cref="FinalAccountCollection" /> class.</summary>
		Public Sub New(ByVal initialContents As IList(Of FinalAccountEntity))
			MyBase.New(New FinalAccountEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="FinalAccountCollection" /> class.</summary>
		''' <param name="entityFactoryToUse">The factory instance to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Lets a caller substitute the factory used when entities are created.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="FinalAccountCollection" /> class for deserialization purposes.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Required by the Serializable attribute: the runtime calls this constructor when
			' rebuilding the collection from a stream.
			MyBase.New(info, context)
		End Sub	




		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Relations are Nothing and 0, 0 for page number and size asks for no paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <param name="relations">The set of relations to walk to gather the data.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Page number and size stay 0, so all matching rows up to maxNumberOfItemsToReturn are
			' read.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <param name="relations">The set of relations to walk to gather the data.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Shared, so no collection instance or transaction is involved.
			Dim dao = DAOFactory.CreateFinalAccountDAO
			' The DAO takes the limit and sort before the filter, which differs from this method's
			' parameter order.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
	

		#Region "Custom FinalAccountCollection code"

		#End Region


		#Region "Included code"

        #End Region 'Included code


		#Region "GetScalar code"

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As FinalAccountFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Only the field and aggregate are given, with no expression override, filter,
			' relations or grouping.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As FinalAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As FinalAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <param name="groupByClause">GroupBy clause.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As FinalAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations sit before groupByClause in the full overload, hence Nothing in the fifth
			' position.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <param name="groupByClause">GroupBy clause.</param>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As FinalAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A set with a single field, so the scalar query reads exactly one column.
			Dim fields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression wins when one is given. Passing Nothing keeps any expression
			' already on the field.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Passing None keeps an aggregate already set on the field, while passing, for
			' example, Sum replaces it.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao = DAOFactory.CreateFinalAccountDAO()
			' Runs inside the collection's transaction when one is active.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
		
		#End Region
	
		#Region "Custom Methods"

		#End Region

		#Region "DAO event forwarders"
		
		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO, so it must stay the FinalAccount
			' DAO.
			Return DAOFactory.CreateFinalAccountDAO()
		End Function

		''' <summary>
		''' Creates a new Transaction object
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Builds a new Transaction object on every call, using the given isolation level and
			' name.
			Return New Transaction(levelOfIsolation, name)
		End Function

        #End Region

	End Class
End Namespace
