Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses
	
	''' <summary>
	''' Serializable; the serialization constructor below is compiled only when CF is not defined.
	''' </summary>
	<Serializable()> _
	Public Class RegisterCollection
		Inherits EntityCollectionBase(Of RegisterEntity)
	
		#Region "Class Member Declarations"
		#End Region
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="RegisterEntity">LORLETO.MelvoLor.DAL.EntityClasses.RegisterEntity</see> instances.</summary>
		Public Sub New()
			' The collection uses this factory to create new RegisterEntity instances.
			MyBase.New(New RegisterEntityFactory())
		End Sub
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="RegisterEntity">LORLETO.MelvoLor.DAL.EntityClasses.RegisterEntity</see> instances.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of RegisterEntity))
			MyBase.New(New RegisterEntityFactory())
			' initialContents is added only after the base constructor has set the factory.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="RegisterEntity">LORLETO.MelvoLor.DAL.EntityClasses.RegisterEntity</see> instances.</summary>
		''' <param name="entityFactoryToUse">the factory to use when creating new entity objects within this collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
		
		#If Not CF Then
		''' <summary>protected CTor for serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			
		End Sub
		#End If
		
		#Region "Custom Collection Code"
		''' <summary>Silent returns a DataTable with the requested fields. A select filter and max nr of items returned limit can be specified. If no fields are specified, an empty DataTable with the correct field schema is returned</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Only members of the set which match the expression will be included in the DataTable. If not specified the predicate expression is empty and all members of the set will be included.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses specification, multiple sort clauses can be specified.</param>
		''' <returns>A DataTable object with the requested fields as columns and the set of entities as rows. If no fields are specified, an empty DataTable with the correct field schema is returned</returns>
		Public Shared Function GetMultiAsDataTable( _
			ByVal selectFilter As IPredicate, _
			ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression) As DataTable
			' Passes Nothing for relations and 0, 0 so paging stays off.
			return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Silent returns a DataTable with the requested fields. A select filter and max nr of items returned limit can be specified, plus a relations object to join with. If no fields are specified, an empty DataTable with the correct field schema is returned</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Only members of the set which match the expression will be included in the DataTable. If not specified the predicate expression is empty and all members of the set will be included.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses specification, multiple sort clauses can be specified.</param>
		''' <param name="relations">RelationCollection instance which contains the necessary related tables to join with to reach the fields mentioned in the fields to return. Can be empty or Nothing for no joins.</param>
		''' <returns>A DataTable object with the requested fields as columns and the set of entities as rows. If no fields are specified, an empty DataTable with the correct field schema is returned</returns>
		Public Shared Function GetMultiAsDataTable( _
			ByVal selectFilter As IPredicate, _
			ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, _
			ByVal relations As IRelationCollection) As DataTable
			' Page number and size of 0 leave paging off.
			return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		
		''' <summary>Silent returns a DataTable with the requested fields. A select filter and max nr of items returned limit can be specified, plus a relations object to join with. If no fields are specified, an empty DataTable with the correct field schema is returned</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Only members of the set which match the expression will be included in the DataTable. If not specified the predicate expression is empty and all members of the set will be included.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses specification, multiple sort clauses can be specified.</param>
		''' <param name="relations">RelationCollection instance which contains the necessary related tables to join with to reach the fields mentioned in the fields to return. Can be empty or Nothing for no joins.</param>
		''' <param name="pageNumber">In case paging is used, the page number to read. Paging is enabled by specifying a value for PageSize> which is bigger than 0.</param>
		''' <param name="pageSize">In case paging is used, the page size, that is, the amount of elements a page holds. Ignored if PageNumber is smaller than 1.</param>
		''' <returns>A DataTable object with the requested fields as columns and the set of entities as rows. If no fields are specified, an empty DataTable with the correct field schema is returned</returns>
		Public Shared Function GetMultiAsDataTable( _
			ByVal selectFilter As IPredicate, _
			ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, _
			ByVal relations As IRelationCollection, _
			ByVal pageNumber As Integer, _
			ByVal pageSize As Integer) As DataTable
			Dim dao As RegisterDAO = DAOFactory.CreateRegisterDAO()
			' The DAO takes the limit and sort before the filter, unlike this method's own
			' parameter order, so keep that order when editing. Being Shared, this method has no
			' collection Transaction to pass.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		#End Region
		
		#Region "Custom Collection Scalar Code"
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As RegisterFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Each shorter overload passes Nothing for every part it omits and ends in the full
			' overload below.
			return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As RegisterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As RegisterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As RegisterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations goes in as Nothing between Filter and groupByClause, matching the full
			' overload's parameter order.
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As RegisterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The query selects this one field only, so the result is a single value for it.
			Dim fields as EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field from the factory may already carry an expression. A non-Nothing
			' expressionToExecute replaces it; Nothing leaves it in place.
			If (fields(0).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' AggregateFunction.None keeps any aggregate the field already carries, and any other
			' value replaces it. For example, a field created with Sum and called with None still
			' sums, while passing Count turns it into a count.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			
			Dim dao as RegisterDAO = DAOFactory.CreateRegisterDAO()
			' Me.Transaction is passed so the aggregate sees uncommitted changes made in that
			' transaction.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function
		#End Region
	
		#Region "CreateDAOInstance code"
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code that needs a DAO calls this, so it must return the register DAO and
			' not another type's.
			Return DAOFactory.CreateRegisterDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Isolation level and name are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function
		#End Region

	End Class
End Namespace
