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
	Public Class ReceiptVoucherDetailCollection
		Inherits EntityCollectionBase(Of ReceiptVoucherDetailEntity)
	
		#Region "Class Member Declarations"
		#End Region
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="ReceiptVoucherDetailEntity">LORLETO.MelvoLor.DAL.EntityClasses.ReceiptVoucherDetailEntity</see> instances.</summary>
		Public Sub New()
			' The collection uses this factory to create new ReceiptVoucherDetailEntity instances.
			MyBase.New(New ReceiptVoucherDetailEntityFactory())
		End Sub
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="ReceiptVoucherDetailEntity">LORLETO.MelvoLor.DAL.EntityClasses.ReceiptVoucherDetailEntity</see> instances.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of ReceiptVoucherDetailEntity))
			MyBase.New(New ReceiptVoucherDetailEntityFactory())
			' initialContents is added only after the base constructor has set the factory.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor. Constructs a collection capable of storing <see cref="ReceiptVoucherDetailEntity">LORLETO.MelvoLor.DAL.EntityClasses.ReceiptVoucherDetailEntity</see> instances.</summary>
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
		''' <summary>Gets a filtered collection directly from the database or from the current transaction. No sort is applied.</summary>
		''' <param name="accountInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="receiptVoucherInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <returns>Collection with the items retrieved</returns>
		Public Function GetMultiManyToOne( _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses properties
			' rather than fixed values. Page number and size of 0 leave paging off.
			return GetMultiManyToOne(accountInstance, receiptVoucherInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Gets a filtered collection directly from the database or from the current transaction. No sort is applied.</summary>
		''' <param name="accountInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="receiptVoucherInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="Filter">Filter to apply to the query. Only entities which match the filter will be fetched.</param>
		''' <returns>Collection with the items retrieved</returns>
		Public Function GetMultiManyToOne( _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity, _
			ByVal Filter As IPredicateExpression) As Boolean
			' Same defaults as above, with the caller's Filter applied on top of the related
			' instances.
			return GetMultiManyToOne(accountInstance, receiptVoucherInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Gets a filtered, sorted collection directly from the database or from the current transaction.</summary>
		''' <param name="accountInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="receiptVoucherInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="Filter">Filter to apply to the query. Only entities which match the filter will be fetched.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses specification, which will traverse to this type of collection's fieldname(s). This can be used to specify multiple sort clauses.</param>
		''' <returns>Collection with the items retrieved</returns>
		Public Function GetMultiManyToOne( _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity, _
			ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, _
			ByVal Filter As IPredicateExpression) As Boolean
			' Page number and size of 0 leave paging off.
			return GetMultiManyToOne(accountInstance, receiptVoucherInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Gets a filtered, sorted collection directly from the database or from the current transaction. It will retrieve a chunk of data based on the pageNumber and the pageSize parameters.</summary>
		''' <param name="accountInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="receiptVoucherInstance">The IEntity to base the field pointing to this type of collection on.</param>
		''' <param name="Filter">Filter to apply to the query. Only entities which match the filter will be fetched.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses specification, which will traverse to this type of collection's fieldname(s). This can be used to specify multiple sort clauses.</param>
		''' <param name="pageNumber">In case paging is used, the page number to read. Paging is enabled by specifying a value for PageSize which is bigger than 0</param>
		''' <param name="pageSize">In case paging is used, the page size, that is, the amount of elements a page holds. Ignored if PageNumber is smaller than 1.</param>
		''' <returns>Collection with the items retrieved</returns>
		Public Overridable Function GetMultiManyToOne( _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity, _
			ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, _
			ByVal Filter As IPredicateExpression, _
			ByVal pageNumber As Integer, _
			ByVal pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			' a filter or filterbucket has been specified
			toReturn = toReturn Or (Not (accountInstance Is Nothing))
			toReturn = toReturn Or (Not (receiptVoucherInstance Is Nothing))
			' default case, no filters
			If (Not toReturn) Then Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			' Items already held are dropped first unless SuppressClearInGetMulti is set. When it
			' is set, they stay in the collection while the DAO fills it.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As ReceiptVoucherDetailDAO = DAOFactory.CreateReceiptVoucherDetailDAO()
			' This collection itself is the fill target, and Me.Transaction is passed so the read
			' runs inside any transaction the collection takes part in. One of the two instances
			' may be Nothing here, as long as the other is set.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, receiptVoucherInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Deletes a set of entities directly from the persistent storage, based on a relation to type Account and a relation to type ReceiptVoucher</summary>
		Public Function DeleteMultiManyToOne( _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity) As Integer
			Dim dao As ReceiptVoucherDetailDAO = DAOFactory.CreateReceiptVoucherDetailDAO()
			' Runs against storage at once within Me.Transaction. The entities held in this
			' collection are not touched by this call.
			Return dao.DeleteMulti(Me.Transaction, accountInstance, receiptVoucherInstance)
		End Function

		''' <summary>Updates a set of entities directly in the persistent storage, based on a relation to type Account and a relation to type ReceiptVoucher</summary>
		Public Function UpdateMultiManyToOne( _
			ByVal entityWithNewValues As ReceiptVoucherDetailEntity, _
			ByVal accountInstance As IEntity, _
			ByVal receiptVoucherInstance As IEntity) As Integer
			Dim dao As ReceiptVoucherDetailDAO = DAOFactory.CreateReceiptVoucherDetailDAO()
			' entityWithNewValues supplies the new values, and the two instances choose which rows
			' are updated, within Me.Transaction.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, receiptVoucherInstance)
		End Function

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
			Dim dao As ReceiptVoucherDetailDAO = DAOFactory.CreateReceiptVoucherDetailDAO()
			' The DAO takes the limit and sort before the filter, unlike this method's own
			' parameter order, so keep that order when editing. Being Shared, this method has no
			' collection Transaction to pass.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		#End Region
		
		#Region "Custom Collection Scalar Code"
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Each shorter overload passes Nothing for every part it omits and ends in the full
			' overload below.
			return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations goes in as Nothing between Filter and groupByClause, matching the full
			' overload's parameter order.
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Retrieves a scalar value directly from the database or from the current transaction. </summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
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
			
			Dim dao as ReceiptVoucherDetailDAO = DAOFactory.CreateReceiptVoucherDetailDAO()
			' Me.Transaction is passed so the aggregate sees uncommitted changes made in that
			' transaction.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function
		#End Region
	
		#Region "CreateDAOInstance code"
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code that needs a DAO calls this, so it must return the receipt voucher
			' detail DAO and not another type's.
			Return DAOFactory.CreateReceiptVoucherDetailDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Isolation level and name are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function
		#End Region

	End Class
End Namespace
