Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for type <see cref="DebitMemoPurposeEntity"/> which represents a collection of <see cref="DebitMemoPurposeEntity"/> objects.</summary>
	<Serializable()> _
	Public Class DebitMemoPurposeCollection
		Inherits EntityCollectionBase(Of DebitMemoPurposeEntity)

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New(New DebitMemoPurposeEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal initialContents As IList(Of DebitMemoPurposeEntity))
			MyBase.New(New DebitMemoPurposeEntityFactory())
			' The base is built first with the default factory, then filled with initialContents.
			' Later fetches still use that factory, not the types of the added entities.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' This factory becomes EntityFactoryToUse, which every GetMulti variant below passes
			' to the DAO to create the fetched entities.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Needed for the <Serializable()> attribute: the base restores its state from info.
			MyBase.New(info, context)
		End Sub

		''' <summary>Populates this collection with all Entities related to the passed in Entity, using a relation of type 'ManyToOne' between DebitMemoPurposeEntity and AccountEntity</summary>
		''' <param name="accountInstance">AccountEntity instance. If this parameter is Nothing, this method will perform a GetMulti() without a filter.</param>
		''' <returns>True if succeeded</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity) As Boolean
			' Falls back on the collection's own MaxNumberOfItemsToReturn and SortClauses, with no
			' extra filter and zeros for paging. Changing those properties beforehand changes what
			' this overload fetches.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing,0,0 )
		End Function

		''' <summary>Populates this collection with all Entities using a relation of type 'ManyToOne' between AccountEntity and DebitMemoPurposeEntity</summary>
		''' <param name="accountInstance">AccountEntity instance. If this parameter is Nothing, this method will perform a GetMulti() without a filter.</param>
		''' <returns>True if succeeded</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Filter is combined with the account relation only when accountInstance is set; with
			' Nothing it becomes the whole filter.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter ,0,0)
		End Function

		''' <summary>Populates this collection with all Entities using a relation of type 'ManyToOne' between AccountEntity and DebitMemoPurposeEntity</summary>
		''' <param name="accountInstance">AccountEntity instance. If this parameter is Nothing, this method will perform a GetMulti() without a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <returns>True if succeeded</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter,0,0)
		End Function

		''' <summary>Populates this collection with all Entities using a relation of type 'ManyToOne' between AccountEntity and DebitMemoPurposeEntity</summary>
		''' <param name="accountInstance">AccountEntity instance. If this parameter is Nothing, this method will perform a GetMulti() without a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded</returns>
		Public Overridable Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize as Integer) As Boolean
			Dim toReturn As Boolean = False
			Dim doQuery As Boolean = False
			' A Nothing account means no relation filter at all. The call then falls back to the
			' plain GetMulti below, which still applies Filter, paging and sorting but ignores the
			' account.
			doQuery = doQuery Or accountInstance IsNot Nothing
			If Not doQuery Then
				' Return here before the Clear below, so clearing on this path is left to GetMulti
				' itself.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			END IF

			' With SuppressClearInGetMulti set, fetched entities are appended to what the
			' collection already holds. Two calls in a row can then leave the same rows in it
			' twice.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			' A new DAO on every call; no DAO state is shared between fetches.
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			' Runs inside this collection's Transaction when one is set, so the fetch sees
			' uncommitted changes made through it. Results go straight into Me through
			' EntityFactoryToUse.
			Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Deletes all related entities in a ManyToOne relation to AccountEntity.</summary>
		''' <param name="accountInstance">AccountEntity instance, used to remove all related entities. This parameter can't be Nothing.</param>
		''' <returns>The number of entities deleted</returns>
		Public Function DeleteMultiManyToOne(accountInstance As IEntity) As Integer
			Dim dao As DebitMemoPurposeDAO  = DAOFactory.CreateDebitMemoPurposeDAO()
			' Does not call Clear, so entities already loaded into this collection stay in it
			' after the rows are deleted. Returns the count of deleted rows, zero when none match.
			Return dao.DeleteMulti(Transaction, accountInstance)
		End Function

		''' <summary>Updates all related entities in a ManyToOne relation to AccountEntity using the value of the fields set on the passed in 'entityWithNewValues'.</summary>
		''' <param name="entityWithNewValues">Entity with one or more field values set which have to be used to update the same field values to all related entities.</param>
		''' <param name="accountInstance">AccountEntity instance, used to update all related entities. This parameter cannot be Nothing.</param>
		''' <returns>The number of entities updated</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As DebitMemoPurposeEntity, accountInstance As IEntity) As Integer
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			' Only fields set on entityWithNewValues are meant to be written to every related row.
			' As with DeleteMultiManyToOne, the loaded contents of this collection are not
			' refreshed here.
			Return dao.UpdateMulti(entityWithNewValues, Transaction, accountInstance)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="currencyInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity) As Boolean
			' Unlike GetMultiManyToOne, there is no fallback to an unfiltered GetMulti when the
			' instance is Nothing; currencyInstance goes to the DAO as given.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0,0)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="currencyInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0,0)
		End Function
		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="currencyInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize as Integer) As Boolean
			' Same clear rule as GetMultiManyToOne: suppressed clearing means the results are
			' added to the current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="currencyInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch overloads chain to the prefetch variant, not the paged one, so no overload
			' here combines a prefetch path with paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="currencyInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing happens before the DAO call, so a failing fetch leaves the collection empty
			' unless clearing is suppressed.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="customerInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance As IEntity) As Boolean
			' Same chain as the currency variant: collection defaults for limit and sorting, zeros
			' for page number and size.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0,0)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="customerInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0,0)
		End Function
		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="customerInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize as Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="customerInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between CustomerDebitMemoEntity. </summary>
		''' <param name="customerInstance">Related instance to get its related entities through CustomerDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between VendorDebitMemoEntity. </summary>
		''' <param name="vendorInstance">Related instance to get its related entities through VendorDebitMemoEntity</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance As IEntity) As Boolean
			' Same chain again, for vendors linked through VendorDebitMemoEntity rather than
			' CustomerDebitMemoEntity.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0,0)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between VendorDebitMemoEntity. </summary>
		''' <param name="vendorInstance">Related instance to get its related entities through VendorDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0,0)
		End Function
		''' <summary>Performs a GetMulti() action using a many to many relation between VendorDebitMemoEntity. </summary>
		''' <param name="vendorInstance">Related instance to get its related entities through VendorDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize as Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingVendorCollectionViaVendorDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between VendorDebitMemoEntity. </summary>
		''' <param name="vendorInstance">Related instance to get its related entities through VendorDebitMemoEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti() action using a many to many relation between VendorDebitMemoEntity. </summary>
		''' <param name="vendorInstance">Related instance to get its related entities through VendorDebitMemoEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorDebitMemo(vendorInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End IF
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiUsingVendorCollectionViaVendorDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all DebitMemoPurposeEntity objects which have to be retrieved using an SelectionPredicate and according to the values set in the parameters. </summary>
		''' <param name="selectFilter">SelectionPredicate to use to filter what DebitMemoPurposeEntity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <returns>DataTable object filled with found data rows.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' No relations and zeros for page number and size, the same values every non-paged
			' overload here passes on.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0,0)
		End Function
		''' <summary>Retrieves all DebitMemoPurposeEntity objects which have to be retrieved using an SelectionPredicate and according to the values set in the parameters. It will apply relations specified to the query as well. </summary>
		''' <param name="selectFilter">SelectionPredicate to use to filter what DebitMemoPurposeEntity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="relations">One or more relations to include in the query specification</param>
		''' <returns>DataTable object filled with found data rows.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Relations are needed when selectFilter refers to fields of related entities; without
			' them those fields are not joined into the query.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0,0)
		End Function

		''' <summary>Retrieves all DebitMemoPurposeEntity objects which have to be retrieved using an SelectionPredicate and according to the values set in the parameters. It will apply relations specified to the query as well. </summary>
		''' <param name="selectFilter">SelectionPredicate to use to filter what DebitMemoPurposeEntity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result of the query.</param>
		''' <param name="relations">One or more relations to include in the query specification</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable object filled with found data rows.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As integer, pageSize as integer) As DataTable
			' This method is Shared, so no Transaction is passed and the query does not join any
			' transaction a collection instance holds. Note the DAO takes the filter after the
			' sort clauses, unlike this method's own parameter order.
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets the scalar value of the aggregate represented by aggregateToApply. If no value is returned by the db, defaultValue is returned.</summary>
		''' <param name="fieldIndex">Index of the field to get the aggregate value for</param>
		''' <param name="aggregateToApply">The aggregate to calculate, e.g. AggregateFunction.Count will result in a count.</param>
		''' <returns>the scalar value for the aggregate as an object. The value is not decoded and no translation is done before it's returned.</returns>
		Public Function GetScalar(fieldIndex As DebitMemoPurposeFieldIndex, aggregateToApply As AggregateFunction) As Object
			' No expression, filter, relations or group-by, so the aggregate covers every row of
			' the table unless the field itself carries an expression.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the expression which will evaluate the aggregate function set in the expression object.</summary>
		''' <param name="fieldIndex">Index of the field to get the aggregate value for</param>
		''' <param name="expressionToExecute">Expression to execute with the specified aggregate function. Can't be null.</param>
		''' <param name="aggregateToApply">The aggregate to calculate, e.g. AggregateFunction.Count will result in a count.</param>
		''' <returns>the scalar value for the aggregate as an object. The value is not decoded and no translation is done before it's returned.</returns>
		Public Function GetScalar(fieldIndex As DebitMemoPurposeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the expression which will evaluate the aggregate function set in the expression object.</summary>
		''' <param name="fieldIndex">Index of the field to get the aggregate value for</param>
		''' <param name="expressionToExecute">Expression to execute with the specified aggregate function. Can't be null.</param>
		''' <param name="aggregateToApply">The aggregate to calculate, e.g. AggregateFunction.Count will result in a count.</param>
		''' <returns>the scalar value for the aggregate as an object. The value is not decoded and no translation is done before it's returned.</returns>
		Public Function GetScalar(fieldIndex As DebitMemoPurposeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the expression which will evaluate the aggregate function set in the expression object.</summary>
		''' <param name="fieldIndex">Index of the field to get the aggregate value for</param>
		''' <param name="expressionToExecute">Expression to execute with the specified aggregate function. Can't be null.</param>
		''' <param name="aggregateToApply">The aggregate to calculate, e.g. AggregateFunction.Count will result in a count.</param>
		''' <param name="groupByClause">GroupBy clause containing the fields to group by. Can be null. Be aware that if you use ResultFilters you also might want to supply SelectExpressions.</param>
		''' <returns>the scalar value for the aggregate as an object. The value is not decoded and no translation is done before it's returned.</returns>
		Public Function GetScalar(fieldIndex As DebitMemoPurposeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Arguments go in the order Filter, relations, groupBy, so Nothing fills the relations
			' slot here, not the group-by slot.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets the scalar value of the expression which will evaluate the aggregate function set in the expression object.</summary>
		''' <param name="fieldIndex">Index of the field to get the aggregate value for</param>
		''' <param name="expressionToExecute">Expression to execute with the specified aggregate function. Can't be null.</param>
		''' <param name="aggregateToApply">The aggregate to calculate, e.g. AggregateFunction.Count will result in a count.</param>
		''' <param name="relations">RelationCollection with the relations necessary for running this query. Can be Nothing or empty.</param>
		''' <param name="groupByClause">GroupBy clause containing the fields to group by. Can be null. Be aware that if you use ResultFilters you also might want to supply SelectExpressions.</param>
		''' <returns>the scalar value for the aggregate as an object. The value is not decoded and no translation is done before it's returned.</returns>
		Public Overridable Function GetScalar(fieldIndex As DebitMemoPurposeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A one-field bucket, because the scalar query selects exactly one column: the field
			' with its expression and aggregate.
			Dim bucket As EntityFields = New EntityFields(1)
			bucket(0) = EntityFieldFactory.Create(fieldIndex)
			' Only overwrite the field's expression when the field has none or the caller supplied
			' one. Passing Nothing therefore keeps any expression the field already carries
			' instead of wiping it.
			If bucket(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				bucket(0).ExpressionToApply = expressionToExecute
			end If
			' Same rule for the aggregate: AggregateFunction.None from the caller leaves an
			' aggregate already set on the field in place. Example: a field that already carries
			' Sum, queried with None, still sums, while Count from the caller replaces it.
			If bucket(0).AggregateFunctionToApply=AggregateFunction.None OrElse aggregateToApply<>AggregateFunction.None Then
				bucket(0).AggregateFunctionToApply = aggregateToApply
			end If
			Dim dao As DebitMemoPurposeDAO = DAOFactory.CreateDebitMemoPurposeDAO()
			' Unlike the Shared GetMultiAsDataTable, the aggregate query runs in this collection's
			' Transaction. Null or empty relations and group-by go through unchanged.
			return dao.GetScalar(bucket, Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance responsible for Fetching entities in the collection.</summary>
		''' <returns>the DAO instance to use</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Lets the base class's own fetch and save logic use the same DAO type as the methods
			' above.
			Return DAOFactory.CreateDebitMemoPurposeDAO()
		End Function

		''' <summary>Creates the ITransaction object to use and gives it the name specified if it isn't already set. If it's set, it adds itself to the pool.</summary>
		''' <param name="levelOfIsolation">The level of isolation for this transaction, needed by the constructor.</param>
		''' <param name="name">the name for the transaction. If name is not set, it will receive the name of this collection + a guid.</param>
		''' <returns>a fully initialized instance of a Transaction object</returns>
		''' <remarks>The Transaction instance doesn't have to be thread-safe, only a single thread will use this instance (and its contained objects)</remarks>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String ) As ITransaction
			' Every transaction this collection starts is a plain Transaction with the given
			' isolation level and name, not a subtype.
			Return New Transaction(levelOfIsolation, name)
		End Function


	End Class
End Namespace
