Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Collections
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses
	''' <summary>
	''' Collection class for storing and retrieving collections of GeneralLedgerEntity instances. 
	''' </summary>
	''' <remarks>Derived from EntityCollectionBase(Of TEntity).</remarks>
	''' <seealso cref="EntityCollectionBase(Of TEntity)"></seealso>
	<Serializable()> _
	Public Class GeneralLedgerCollection
		Inherits EntityCollectionBase(Of GeneralLedgerEntity)


#Region "Class Member Declarations"

#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			' Fetched rows become entities through this factory, so they are GeneralLedgerEntity
			' instances.
			MyBase.New(New GeneralLedgerEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal initialContents As IList(Of GeneralLedgerEntity))
			MyBase.New(New GeneralLedgerEntityFactory())
			' The factory is set by MyBase.New before initialContents are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use as the entity factory for this collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The given factory takes the place of GeneralLedgerEntityFactory for every entity
			' this collection creates.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>
		''' CTor - for Deserialization
		''' </summary>
		''' <param name="info">Runtime serialization info object containing the serialized collection object.</param>
		''' <param name="context">The streaming context.</param>
		''' <remarks>Typically called by .NET's runtime engine only.</remarks>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Needed because the class is Serializable. Without it, a serialized collection could
			' not be rebuilt.
			MyBase.New(info, context)
		End Sub


		''' <summary>
		''' Retrieves in this GeneralLedgerCollection all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId
		''' </summary>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses. Changing
			' those properties beforehand changes what this overload fetches.
			Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this GeneralLedgerCollection all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId, using the extra filter
		''' </summary>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this GeneralLedgerCollection all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId
		''' </summary>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sort order for the resultset retrieved.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page 0 with size 0, the same values the simpler overloads use when no page is
			' requested.
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this GeneralLedgerCollection all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId, one page at a time
		''' </summary>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sort order for the resultset retrieved.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As GeneralLedgerDAO
			Dim validParameters As Boolean = False
			' validParameters starts False and only a non-null account sets it. So a Nothing
			' account falls back to a plain GetMulti on Filter alone, loading every entry that
			' matches the filter rather than none.
			validParameters = validParameters Or (accountInstance IsNot Nothing)
			If Not validParameters Then
				' On this path no relations are passed, and clearing is left to GetMulti.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Clearing first makes the fetched entries replace the current contents. With
			' SuppressClearInGetMulti set, they are added to the entries already held.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			dao = DAOFactory.CreateGeneralLedgerDAO()
			' The collection's own Transaction is used, so the fetch runs inside it when one is
			' active. Me is passed as the target the DAO fills.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Deletes from the persistent storage all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId
		''' </summary>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <returns>The number of objects deleted from the persistent storage.</returns>
		''' <remarks>It will delete the collection in an active transaction, so make sure you have instantiated this collection with a valid active transaction object. The deletion is a blind deletion and therefore doesn't fetch all entities prior to the actual deletion</remarks>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
			Dim dao As GeneralLedgerDAO = DAOFactory.CreateGeneralLedgerDAO()
			' There is no null check here as in GetMultiManyToOne, so a Nothing account goes to
			' the DAO unchanged. Entries loaded in this collection are not removed by this call.
			Return dao.DeleteMulti(Transaction, accountInstance)
		End Function
		''' <summary>
		''' Updates all GeneralLedgerEntity objects which have GeneralLedgerEntity.GlAccountId equal to the related ChartOfAccountEntity's AccountId with the fields of entityWithNewValues
		''' </summary>
		''' <param name="entityWithNewValues">GeneralLedgerEntity instance holding the new values for all GeneralLedgerEntity objects which will be updated</param>
		''' <param name="accountInstance">ChartOfAccountEntity on which the filter should be applied/which should be used for filtering.</param>
		''' <remarks>It will update in the database the collection in an active transaction, so make sure you have instantiated this collection with a valid active transaction object.
		''' The Update is a blind Update and therefore doesn't check the new value fields of the supplied entityWithNewValues with the original values of these fields (in fact no field values are read at all). 
		''' </remarks>
		''' <returns>The number of objects updated in the persistent storage.</returns>		
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As GeneralLedgerEntity, ByVal accountInstance As IEntity) As Integer
			Dim dao As GeneralLedgerDAO = DAOFactory.CreateGeneralLedgerDAO()
			' The collection itself is not passed to the DAO, so entities already loaded here are
			' not modified by this call.
			Return dao.UpdateMulti(entityWithNewValues, Transaction, accountInstance)
		End Function


		#Region "GetMultiAsDatatable methods"			
		''' <summary>
		''' Shared, so no Transaction is passed. Every GetMultiAsDataTable overload reads outside
		''' any transaction an instance may hold.
		''' </summary>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Relations Nothing and page 0 with size 0, the same values the non-paged instance
			' overloads pass on.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in a single call the amount of rows specified by maxNumberOfItemsToReturn, filtered by the selectFilter.</summary>
		''' <remarks>This method routes the call to a dao object of the proper type for the entity this collection represents.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in a single call the amount of rows specified by maxNumberOfItemsToReturn, filtered by the selectFilter.</summary>
		''' <remarks>This method routes the call to a dao object of the proper type for the entity this collection represents.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As GeneralLedgerDAO = DAOFactory.CreateGeneralLedgerDAO()
			' Arguments are reordered for the DAO, so maxNumberOfItemsToReturn and sortClauses
			' come before selectFilter there.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		#End Region

		#Region "GetScalar methods"
		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of the field to retrieve the scalar value for</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As GeneralLedgerFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no expression, filter, relations or grouping, the aggregate runs over the whole
			' ledger table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As GeneralLedgerFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As GeneralLedgerFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Overloads Function GetScalar(ByVal fieldIndex As GeneralLedgerFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing, so the filter and grouping can only use this
			' entity's own fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value from the persistent storage.</summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As GeneralLedgerFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim dao As GeneralLedgerDAO
			' A single-field set, so the query returns one column, of which the DAO yields one
			' value.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept only when the caller passes Nothing. Any non-null
			' expressionToExecute replaces it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The caller's aggregate wins unless it is None and the field already carries one. For
			' example, a field with Sum plus a None argument still sums, while the same field with
			' Count counts.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateGeneralLedgerDAO()
			' The value is read from persistent storage inside this collection's Transaction, not
			' computed from entities already loaded here.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		#End Region


		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		''' <returns>Fully initialized DAO instance for the entity this collection is meant for</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code obtains its DAO through this method, so the ledger DAO is used there
			' as well.
			Return DAOFactory.CreateGeneralLedgerDAO()
		End Function

		''' <summary>
		''' Creates a new transaction object 
		''' </summary>
		''' <param name="levelOfIsolation">IsolationLevel to use for the transaction</param>
		''' <param name="name">Name for the transaction</param>
		''' <returns>A new Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Called by the base class when it begins a transaction. The isolation level and name
			' are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function



	End Class
End Namespace
