Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of BankDepositEntity</summary>
	<Serializable()> _
	Public Class BankDepositCollection
		Inherits EntityCollectionBase(Of BankDepositEntity)
	
		#Region "Constructors"
		''' <summary>CTor. Creates a new, empty entity collection</summary>
		Public Sub New()
			MyBase.New(New BankDepositEntityFactory)
		End Sub

		''' <summary>CTor. Creates a new EntityCollection with the entities from the passed in list</summary>
		Public Sub New(ByVal initialContents As IList(Of BankDepositEntity))
			MyBase.New(New BankDepositEntityFactory)
			' The base constructor sets the factory before the passed entities are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new, empty entity collection using the specified factory</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The supplied factory replaces BankDepositEntityFactory in the base class.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor. Only for deserialization purposes</summary>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		#Region "Custom Collection Code"
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <remarks>If no related entity is passed in, all entities will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Boolean
			' Takes the limit and sort from the collection's own settings. Filter is Nothing, and
			' both page arguments become 0.
			Return GetMultiManyToOne(bankAccountInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankAccountInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, filter, Nothing, Nothing)
		End Function
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankAccountInstance, currencyInstance, maxNumberOfItemsToReturn, sortClauses, filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation. This method also supports paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">The page to retrieve, when using paging.</param>
		''' <param name="pageSize">The page size of the page to retrieve when using paging.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			Dim useBankDepositDAO As BankDepositDAO = Nothing
			Dim anyValue as Boolean = False
			' A single non-Nothing instance is enough to route the fetch through the DAO; the
			' other may stay Nothing.
			anyValue = anyValue OrElse bankAccountInstance IsNot Nothing

			anyValue = anyValue OrElse currencyInstance IsNot Nothing


			' With both the bank account and the currency Nothing, the fetch becomes a plain
			' GetMulti on the extra filter alone, without any relation filter and without a
			' prefetch path.
			if Not anyValue Then
				Return Me.GetMulti(filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			end if

			' As a first step, perform cleanup. The child elements of this collection will be removed from the entity
			' Graph
			If Not Me.SuppressClearInGetMulti Then
				' Clearing precedes the DAO call, so a failed fetch leaves the collection empty.
				' With SuppressClearInGetMulti set, results append to the current contents.
				Me.Clear()
			End If

			' The fetch is delegated to the DAO, which determines the query to execute.
			useBankDepositDAO = DAOFactory.CreateBankDepositDAO()

			' call the DQE. The DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositDAO.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, filter, bankAccountInstance, currencyInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes the entities of the referenced entity type in a m:1 relationship (so m elements) from the database using the referenced entity type's DAO. </summary>
		Public Function DeleteMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Int32

			' The DAO determines which elements have to be deleted.
			Dim useBankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO

			' the DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositDAO.DeleteMulti(Transaction, bankAccountInstance, currencyInstance)
		End Function
		''' <summary>Updates in the database all entities of type BankDepositEntity which are related to the passed in related entities, using the values of the passed in entity.</summary>
		''' <param name="entityWithNewValues">BankDepositEntity to use as the new values.</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As BankDepositEntity, ByVal bankAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Int32

			' The DAO determines which elements have to be updated.
			Dim useBankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO

			' the DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositDAO.UpdateMulti(entityWithNewValues, Transaction, bankAccountInstance, currencyInstance)
		End Function
		''' <summary> Gets multiple entities of the target side of a m:n relation. It navigates (joins) through the linking table to the passed in payment type.</summary>
		''' <remarks>If no payment type is passed in, all entities will be returned.</remarks>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(ByVal paymentTypeInstance As IEntity) As Boolean
			' Passes Nothing for both Int32 page arguments, which become 0. Limit and sort come
			' from the collection's current settings.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, Nothing)
		End Function
		''' <summary> Gets multiple entities of the target side of a m:n relation. It navigates (joins) through the linking table to the passed in payment type.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <remarks>If no payment type is passed in, all entities will be returned.</remarks>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Nothing for the page arguments becomes 0, so this resolves to the paged overload.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Nothing, Nothing)
		End Function

		''' <summary> Gets multiple entities of the target side of a m:n relation. It navigates (joins) through the linking table to the passed in payment type. This method also supports paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="pageNumber">The page to retrieve, when using paging.</param>
		''' <param name="pageSize">The page size of the page to retrieve when using paging.</param>
		''' <remarks>If no payment type is passed in, all entities will be returned.</remarks>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' There is no branch for a Nothing payment type here; it reaches the DAO unchanged.
			' The many-to-one fetch, by contrast, switches to GetMulti when all of its arguments
			' are Nothing.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The actual fetch logic is implemented inside the current used DAO Object. We will call its methods for the fetch logic.
			Dim useBankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO

			' this method will add the resulting entities to this collection
			Return useBankDepositDAO.GetMultiUsingPaymentTypeCollectionViaBankDepositDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Gets multiple entities of the target side of a m:n relation. It navigates (joins) through the linking table to the passed in payment type.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to apply to the target entities.</param>
		''' <remarks>If no payment type is passed in, all entities will be returned.
		''' This version uses a prefetch path to apply prefetch logic to the target entities </remarks>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads take no page arguments, so a fetch with a prefetch path
			' cannot be paged. The collection's own MaxNumberOfItemsToReturn and SortClauses still
			' apply.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Gets multiple entities of the target side of a m:n relation. It navigates (joins) through the linking table to the passed in payment type and uses the supplied prefetch path (if applied) to apply prefetch logic to the target entities </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="prefetchPathToUse">The prefetch path to apply to the target entities.</param>
		''' <remarks>If no payment type is passed in, all entities will be returned.
		''' This version uses a prefetch path to apply prefetch logic to the target entities </remarks>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaBankDepositDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' As in the paged overload, clearing precedes the DAO call, so a failed fetch leaves
			' the collection empty. SuppressClearInGetMulti keeps existing entities and appends
			' the new ones.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The actual fetch logic is implemented inside the current DAO object. The method will add the resultset to this collection
			Dim useBankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO

			' use the DQE to fetch the graph
			Return useBankDepositDAO.GetMultiUsingPaymentTypeCollectionViaBankDepositDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		#End Region

		#Region "Custom DataTable Methods"
		''' <summary>
		''' Advanced hides this overload from the default IntelliSense list. Relations are Nothing,
		''' and page number and size are both 0.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, byVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, byVal relations As IRelationCollection, byVal pageNumber As Integer, pageSize As Integer) As DataTable

			Dim bankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO
			' This is a shared method, so no Transaction is passed and the query runs outside any
			' collection's transaction. Results come back as a DataTable.
			Return bankDepositDAO.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		#End Region

		#Region "Custom Property Hiding"
		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Shadows hides the base GetScalar behind overloads typed to BankDepositFieldIndex.
			' Expression, filter, relations and group-by are all Nothing.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <param name="groupByClause">The group by clause to use in the query.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' This Nothing fills the relations slot, since the order is filter, relations,
			' group-by.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="groupByClause">The group by clause to use in the query.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Overridable Shadows Function GetScalar(ByVal fieldIndex As BankDepositFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			'Get a scalar value 
			Dim fields As New EntityFields(1)
			' The factory-made field may already carry an expression or aggregate, which the
			' checks below keep unless the caller overrides them.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression always wins. Nothing keeps the factory's expression, so a
			' field with expression E still runs E when Nothing is passed, and runs X when X is
			' passed.
			If fields(0).ExpressionToApply is Nothing OrElse expressionToExecute IsNot Nothing Then

				fields(0).ExpressionToApply = expressionToExecute
			End If

			' A field created with Max keeps Max when the caller passes None and becomes Sum when
			' the caller passes Sum. A field created with None takes the caller's value, None
			' included.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then

				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim bankDepositDAO As BankDepositDAO = DAOFactory.CreateBankDepositDAO()
			' The aggregate query runs in this collection's transaction when one is active.
			Return bankDepositDAO.GetScalar(fields, Transaction, filter, relations, groupByClause)
		End Function
	 
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO</returns>
		Protected Overrides Function CreateDAOInstance() as IDao
			' Base-class code that needs a DAO calls this, so the DAO returned here decides what
			' entity those fetches work on.
			Return DAOFactory.CreateBankDepositDAO()
		End Function
	 
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A fully initialized transaction</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation as System.Data.IsolationLevel, ByVal name as string) as ITransaction
			' Isolation level and name pass straight to the new Transaction.
			return New Transaction(levelOfIsolation, name)
		End Function
		#End Region


	End Class
End Namespace
