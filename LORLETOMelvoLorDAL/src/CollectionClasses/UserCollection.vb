Option Strict On
Option Explicit On


Imports System
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
	''' <summary>
	''' Typed collection of UserEntity instances. It is marked Serializable, so the protected
	''' deserialization constructor must stay. Shared methods return a DataTable without touching an
	''' instance; GetScalar runs in the collection's transaction.
	''' </summary>
	<Serializable()> _
	Public Class UserCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.UserEntity)

		Public Sub New()
			' The default factory decides which entity instances fetches into this collection
			' create.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.UserEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.UserEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.UserEntityFactory())
			' Items are added only after base construction, so the default factory is already set;
			' an empty list leaves the collection empty.
			Me.AddRange(initialContents)
		End Sub

		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' A caller-supplied factory replaces the default one for entity creation in this
			' collection.
			MyBase.New(entityFactoryToUse)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Used by .NET serialization when a serialized collection is read back; the base class
			' restores the state.
			MyBase.New(info, context)
		End Sub


		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
			' Shared, so no collection instance is involved; relations are Nothing and page number
			' and page size of 0 leave the result unpaged.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As System.Data.DataTable
			' Relations allow the filter and sorting to use fields of related entities; paging
			' stays off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As System.Data.DataTable
			' A new DAO is created on every call, and no transaction is passed to it.
			Dim dao As UserDAO = DAOFactory.CreateUserDAO()
			' The DAO takes limit and sorting before filter and relations, unlike this method's
			' order. Keep the mapping intact when either signature changes.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UserFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate covers
			' every row of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UserFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UserFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			' Relations and group-by stay Nothing, so one value is computed over the filtered
			' rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="groupByClause">group by clause to group results</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UserFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="relations">Set of relations to execute query over.</param>
		''' <param name="groupByClause">group by clause to group results</param>
		''' <returns>The scalar value.</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As UserFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A one-slot field set: the query selects exactly one column, and its value is the
			' scalar returned.
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A factory-made expression on the field survives unless the caller passes a
			' non-Nothing one, which always wins.
			If (fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A preset aggregate survives a caller passing None. For example, a field preset with
			' Sum stays Sum, while passing Count replaces it.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As UserDAO = DAOFactory.CreateUserDAO()
			' Runs inside Me.Transaction when one is set, unlike the shared DataTable fetch.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		''' <returns>Fully initialized DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' Must return a DAO for the user entity, because base-class code uses whatever this
			' returns.
			Return DAOFactory.CreateUserDAO()
		End Function
		
		''' <summary>
		''' Returns a new isolated Transaction object.
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' Transactions started through this collection use the project's own Transaction class
			' with the given isolation level and name.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

	End Class


End Namespace
