Option Explicit On
Option Strict On

Imports System
Imports System.Data

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace DaoClasses
	''' <summary>DAO class for entity: CreditMemoPurposeEntity. All method calls in LLBLGen Pro runtime libraries for entity CreditMemoPurposeEntity are routed through this class. Use this class to execute queries for entity CreditMemoPurposeEntity or fetch entities of the type CreditMemoPurposeEntity. It's recommended to use this class for custom code in your own classes, to prevent direct dependency on the actual database code, which can be replaced by replacing this DAO class.</summary>
	Public Class CreditMemoPurposeDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		public Sub New()
			' This wires the DAO to the Access query engine and to this entity's factory. The
			' entity name and the factory must describe the same entity, and None marks it as
			' outside any inheritance hierarchy.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "CreditMemoPurposeEntity", New CreditMemoPurposeEntityFactory())
		End Sub

		''' <summary>CTor, used by the entity layer to instantiate the DAO. Use with care.</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider.</param>
		''' <param name="dqeToUse">The DataQueryEngine to use.</param>
		''' <param name="typeOfInheritance">The inheritance type of the heirarchy entity.</param>
		''' <param name="entityName">The name of the root entity of the heirarchy.</param>
		''' <param name="entityFactory">The factory capable of producing new entity objects of the type entityName</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' This lets the entity layer pass in its own provider, engine and factory instead of
			' the Access defaults used by the public constructor.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		#Region "Predefined Fetch Methods"
		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="Filter">PredicateExpression which limits the elements to fetch from the source. Can be Nothing.</param>
		''' <param name="accountInstance">AccountEntity.StrAccountId use as a filter in the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function [GetMulti]( ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO instance rather than handed to the fetch, so it
			' stays set for later calls on the same instance.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			' The account filter is built first and the caller's Filter is joined to it with AND,
			' so a row must pass both. With no account and no Filter, the fetch is unfiltered.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			If Filter IsNot Nothing Then
				bucket.AddWithAnd(Filter)
			End If

			' No relation collection is built here, so Filter can only use fields of this entity's
			' own table.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		#Region "GetMultiAsDataTable routines"
		''' <summary>Retrieves in a DataTable all entities which have their persistent representation stored in a single table. This method is just a wrapper for the more versatile GetMultiAsDataTable which aggregates the table(s) to query on.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting. Can be Nothing.</param>
		''' <param name="selectFilter">Predicate expression for use in the where clause. Optional (can be Nothing).</param>
		''' <param name="relations">RelationCollection with the relations to walk (join) to create this set. A relation is mapped onto a join. This method is just a wrapper for the more versatile GetMultiAsDataTable which aggregates the table(s) to query on.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Filled DataTable</returns>
		Overloads Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This passes straight through and applies no account filter, so selectFilter and
			' relations alone decide which rows are returned.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		#End Region

		#Region "Related entity collection as target in a relation with the entities supported by the entity which are created by this factory"

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="currencyInstance">CurrencyEntity.StrCurrencyId use as a filter in the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function [GetMultiUsingCurrencyCollectionViaCustomerCreditMemo]( ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			' The join produces one row per matching credit memo, so a purpose used by several
			' memos in the same currency appears more than once in the joined result.
			relations.Add(CreditMemoPurposeEntityBase.Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_")
			' The start alias must equal the alias given to the credit memo on the line above, so
			' the currency join hangs off that same aliased credit memo. The currency side gets no
			' alias, which is why the filter field needs none either.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			' No comparison value is passed, so the value is taken from the field at index 1 of
			' currencyInstance, and that field must already hold the value to match. Passing
			' Nothing for currencyInstance throws NullReferenceException here, before any query
			' runs.
			bucket.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' The join chain and paging go to the base GetMulti, and unlike the GetMulti above, no
			' account filter is added.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="currencyInstance">CurrencyEntity.StrCurrencyId use as a filter in the query.</param>
		''' <param name="prefetchPathToUse">The hierarchy of related child entities to prefetch for each entity fetched. Specifies 1:1, 1:n, m:1 or m:n related entity targets to prefetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			relations.Add(CreditMemoPurposeEntityBase.Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_")
			relations.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			' The same rules as the paged variant apply: the value comes from the field at index
			' 1, and a Nothing currencyInstance throws here.
			bucket.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' This overload trades paging for a prefetch path, so related entities named in the
			' path are loaded along with each fetched purpose.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="customerInstance">CustomerEntity.StrCustomerId use as a filter in the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function [GetMultiUsingCustomerCollectionViaCustomerCreditMemo]( ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			relations.Add(CreditMemoPurposeEntityBase.Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_")
			' As in the currency variant, the customer join starts from the "CustomerCreditMemo_"
			' alias set on the line above, and the two must match.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			' The comparison value is read from the field at index 1 of customerInstance, which
			' must be filled in, and a Nothing customerInstance throws NullReferenceException.
			bucket.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="customerInstance">CustomerEntity.StrCustomerId use as a filter in the query.</param>
		''' <param name="prefetchPathToUse">The hierarchy of related child entities to prefetch for each entity fetched. Specifies 1:1, 1:n, m:1 or m:n related entity targets to prefetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function GetMultiUsingCustomerCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			relations.Add(CreditMemoPurposeEntityBase.Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_")
			relations.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="vendorInstance">VendorEntity.StrVendorId use as a filter in the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function [GetMultiUsingVendorCollectionViaVendorCreditMemo]( ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			relations.Add(CreditMemoPurposeEntityBase.Relations.VendorCreditMemoEntityUsingStrCreditMemoPurposeId, "VendorCreditMemo_")
			' Here the chain runs through vendor credit memos under their own alias
			' "VendorCreditMemo_", which must match the alias on the line above.
			relations.Add(VendorCreditMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			' The comparison value is read from the field at index 1 of vendorInstance, and a
			' Nothing vendorInstance throws before the query is built.
			bucket.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>This function retrieves the requested number of entities from the persistent storage, as they match the filter specified. An alternative for an offset in SQL databases is provided as well.</summary>
		''' <param name="containingTransaction">the containing transaction or null if there is no transaction.</param>
		''' <param name="collectionToFill">CreditMemoPurposeCollection to fill with the entities retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset be sorted. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">the entity factory responsible for creating the polymorphic entities.</param>
		''' <param name="vendorInstance">VendorEntity.StrVendorId use as a filter in the query.</param>
		''' <param name="prefetchPathToUse">The hierarchy of related child entities to prefetch for each entity fetched. Specifies 1:1, 1:n, m:1 or m:n related entity targets to prefetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Overloads Public Function GetMultiUsingVendorCollectionViaVendorCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			Dim relations As New RelationCollection()
			relations.Add(CreditMemoPurposeEntityBase.Relations.VendorCreditMemoEntityUsingStrCreditMemoPurposeId, "VendorCreditMemo_")
			relations.Add(VendorCreditMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorCreditMemo_", String.Empty, JoinHint.None)

			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		#End Region

		#End Region

		#Region "Custom DAO code"
		''' <summary>Override of the standard DeleteMulti method, to allow for filtering on a foreign key
		''' which is represented with an IEntity derived entity instance.</summary>
		''' <param name="containingTransaction">The transaction object.</param>
		''' <param name="accountInstance">The filter on a field in the entity mapped onto table: 'Account'.</param>
		''' <returns>Amount of deleted rows</returns>
		Public Overloads Function [DeleteMulti]( ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			' With accountInstance set to Nothing the filter carries no predicate, so the delete
			' is not narrowed to any account.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' The count comes from the base delete and covers every row the filter matched, which
			' can be zero.
			Return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function


		''' <summary>Override of the standard UpdateMulti method, to allow for filtering on a foreign key
		''' which is represented with an IEntity derived entity instance.</summary>
		''' <param name="entityWithNewValues">The entity with the new values for the entity objects to udpate.</param>
		''' <param name="containingTransaction">The transaction object.</param>
		''' <param name="accountInstance">The filter on a field in the entity mapped onto table: 'Account'.</param>
		''' <returns>Amount of updated rows</returns>
		Public Overloads Function [UpdateMulti]( ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer 
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
			' As in DeleteMulti, a Nothing accountInstance leaves the filter empty, so the new
			' values are not confined to one account's rows.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' Only the rows matched by the filter receive the values held in entityWithNewValues,
			' and the count of those rows is returned.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function

		#End Region

		#Region "Overriden methods"
		''' <summary>Determines the connection to use. If transaction to use is null, a new connection is created, otherwise the connection of the transaction is used.</summary>
		''' <param name="transactionToUse">Transaction to use.</param>
		''' <returns>a ready to use connection object.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Work inside a transaction must run on that transaction's connection, because a
			' separate connection would take no part in that transaction.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new ADO.NET data adapter.</summary>
		''' <returns>ready to use ADO.NET data-adapter</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		#End Region

		#Region "Private methods"
		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the CreditMemoPurposeEntity objects to return</param>
		''' <param name="fieldsToReturn">IEntityFields implementation which forms the definition of the fieldset of the target entity.</param>
		''' <returns>A ready to use PredicateExpression based on the passed in foreign key value holders.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' When accountInstance is Nothing the expression stays empty, so callers get no
			' account restriction at all rather than an error.
			If accountInstance IsNot Nothing Then
				' The cast requires accountInstance to be an AccountEntity, and any other IEntity
				' throws InvalidCastException here. Only its account id is read, and it is
				' compared for equality with the field at index 6 of this entity's field set, so
				' that index must stay in step with the entity's field order.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, CType(accountInstance, AccountEntity).StrAccountId))
			End If
			' A new expression is built on every call, so the caller in GetMulti can add its own
			' Filter to it without changing the filter of any other query.
			Return selectFilter
		End Function
		#End Region

	End Class
End Namespace
