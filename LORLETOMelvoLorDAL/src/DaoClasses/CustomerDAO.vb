Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>Class which represents the DAO class for table 'Customer'. </summary>
	Public Class CustomerDAO
		Inherits DaoBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			' The public constructor fixes this DAO to CustomerEntity with no inheritance
			' hierarchy. The entity name string and the factory must describe the same entity, or
			' fetched rows are built as the wrong type.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerEntity", New CustomerEntityFactory())

		End Sub

		''' <summary>Internal CTor, for fetches when using a predefined prefetch path</summary>
		''' <param name="inheritanceInfoProviderToUse">inheritance info provider to use for inheritance related construction of for example prefetch paths</param>
		''' <param name="dqeToUse">The DynamicQueryEngine to use for all database action queries</param>
		''' <param name="typeOfInheritance">The type of inheritance used in the hierarchy</param>
		''' <param name="entityName">The name of the entity this DAO is for</param>
		''' <param name="entityFactory">The entity factory for the object which represents an entity of this type</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Everything is passed through unchanged, so a caller using this constructor owns the
			' consistency of the name, factory and hierarchy type.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)

		End Sub


		#Region "Custom DAO Code"

		#End Region
		
#Region "Standard DAO methods"

		''' <summary>Retrieves entities which match the filter supplied. </summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="Filter">Predicate expression with the filter to apply. Entities not adhering to this filter are not returned.</param>
		''' <param name="accountInstance">Pass along a valid entity instance of the type "AccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' set the entityFactoryToUse
			MyBase.EntityFactoryToUse = entityFactoryToUse
			' create fields object to pass to the central method
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' create a filter using FK fields, which ignores NULL FK values.
			Dim FKFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fields)
			' FKFilter is always a fresh instance, so the caller's filter can be ANDed onto it.
			' With no account and no filter, both are empty and every customer matches.
			If Filter IsNot Nothing Then
				' No relations are passed below, so the caller's filter may only use Customer
				' fields. A field from another entity would have no join to bind to.
				FKFilter.AddWithAnd(Filter)
			End If

			' Delegate retrieval to the central method, which will construct the query to execute
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, FKFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an DataTable the resultset defined through the passed in parameters.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="selectFilter">Predicate expression which should be used as filter. If more than one filter has to be applied, use a PredicateExpression instance
		''' and add the separate filters to it, all separate by AND or OR.</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <param name="relations">RelationCollection object with the relations necessary to be walked to filter the resultset.</param>
		''' <returns>A filled DataTable.</returns> 
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As System.Data.DataTable
			' The relations must contain every entity that selectFilter or sortClauses refers to.
			' Rows come back as a DataTable rather than as entities.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="accountChequeInstance">Pass along a valid entity instance of the type "AccountChequeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountChequeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Each call builds its own relation collection, so joins from one call never leak into
			' another.
			Dim relations As IRelationCollection = New RelationCollection()
			' Customer stays unaliased so the fetched customer fields bind to it. The voucher gets
			' the alias "CustomerPaymentVoucher_", which the next Add must repeat exactly.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The start alias must equal the end alias of the previous Add, or the cheque join
			' does not hang off the voucher join. The cheque side is left without an alias so the
			' unaliased field of the passed instance resolves to it.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' With no value argument, the predicate compares against the value the instance holds
			' at position 2 at call time. The instance only needs that field populated, not saved.
			' A Nothing instance throws NullReferenceException here.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' The join is inner (JoinHint.None), so customers without a matching voucher are not
			' returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="accountChequeInstance">Pass along a valid entity instance of the type "AccountChequeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Built per call, as in the paging overload, so the prefetch path cannot pick up stale
			' joins.
			Dim relations As IRelationCollection = New RelationCollection()
			' Same alias as the paging overload, so both overloads select the same customers.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The alias must match the line above. The cheque stays unaliased so the instance's
			' field binds to it.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 belongs to the cheque entity's field list. Any other entity passed as
			' IEntity is compared by whatever sits at that position, with no type check.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' This overload has no paging arguments: all matches up to maxNumberOfItemsToReturn
			' are fetched, and the prefetch path loads related data for them.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankInstance">Pass along a valid entity instance of the type "BankEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' A fresh collection per call keeps this bank join separate from other queries run on
			' the same DAO.
			Dim relations As IRelationCollection = New RelationCollection()
			' Customers reach banks only through receipt vouchers here. The voucher alias
			' "CustomerReceiptVoucher_" must be reused by the next Add.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The bank is joined from the voucher alias and left unaliased, matching the unaliased
			' field taken from bankInstance.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For banks the compared field is position 3, not 2. The index is specific to the
			' bank's field list and must follow any change in that list.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			' An inner join, so only customers with at least one receipt voucher tied to this bank
			' come back.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankInstance">Pass along a valid entity instance of the type "BankEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same join chain as the paging overload above; changes must be made to both.
			Dim relations As IRelationCollection = New RelationCollection()
			' The alias here must be the one the following Add uses as its start alias.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' Leaving the bank without an alias lets the predicate's field, taken from the
			' instance, bind to this join.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value compared is whatever bankInstance holds at position 3 when the call runs.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			' Prefetch variant: no paging, and related entities are loaded as the path describes.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankAccountInstance">Pass along a valid entity instance of the type "BankAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The path runs through receipt vouchers. The alias ties this join to the next one.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The bank account hangs off the voucher alias; it is unaliased so the instance field
			' resolves.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the bank account entity is compared. Passing a different entity type
			' silently compares a different field.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Customers without a receipt voucher for this bank account are excluded by the inner
			' join.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankAccountInstance">Pass along a valid entity instance of the type "BankAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload so both return the same set.
			Dim relations As IRelationCollection = New RelationCollection()
			' The voucher alias must match the start alias used below.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The target stays unaliased to match the field taken from bankAccountInstance.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance at call time; a Nothing instance throws before any
			' query runs.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' No paging in this overload; the prefetch path is applied to the fetched customers.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankAccountInstance">Pass along a valid entity instance of the type "BankAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same bank account filter as above, but reached through payment vouchers, so the two
			' methods can return different customers for one account.
			Dim relations As IRelationCollection = New RelationCollection()
			' The alias "CustomerPaymentVoucher_" must be repeated as the start alias of the next
			' Add.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The bank account is joined from the payment voucher and left unaliased for the
			' predicate field.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the bank account fields, the same index as the receipt voucher
			' variant.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' An inner join: only customers with a payment voucher on this bank account match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="bankAccountInstance">Pass along a valid entity instance of the type "BankAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must stay in step with the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Shared alias with the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The unaliased target matches the instance field used in the filter.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value is read from the instance when the call runs.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Fetches without paging and applies the prefetch path.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' Cash accounts are reached through asset sales here. The alias "CustomerAssetSale_"
			' links this join to the next.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' The cash account is joined from the asset sale alias and left unaliased for the
			' instance's field.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the cash account fields is compared, taken as the instance holds it at
			' call time.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' The inner join drops customers with no asset sale on this cash account.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same chain as the paging overload above.
			Dim relations As IRelationCollection = New RelationCollection()
			' The alias must match the start alias below.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' Unaliased target, so the predicate's field binds here.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing cashAccountInstance throws NullReferenceException before the query is
			' built.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related data for every match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerServiceSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through service sales, so results differ from the asset sale variant
			' for the same cash account.
			relations.Add(CustomerEntityBase.Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerServiceSale_")
			' Joined from the "CustomerServiceSale_" alias; the cash account is left unaliased.
			relations.Add(CustomerServiceSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same cash account field position as the other cash account methods.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Only customers with a service sale on this cash account are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerServiceSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the following Add.
			relations.Add(CustomerEntityBase.Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerServiceSale_")
			' Unaliased target for the instance field.
			relations.Add(CustomerServiceSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through receipt vouchers, the same first hop the bank and currency
			' receipt variants use.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The start alias must equal the alias above; the cash account stays unaliased.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the cash account fields.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' The inner join limits results to customers with a receipt voucher on this cash
			' account.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must match the paging overload's joins.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' Unaliased so the predicate's field binds.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' No paging; the prefetch path applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through customer sales, separate from the asset and service sale
			' routes.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' Joined from the "CustomerSale_" alias; the cash account is unaliased for the filter
			' field.
			relations.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the cash account fields.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Customers without a sale on this cash account are left out by the inner join.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept in step with the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next Add.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' Unaliased target for the predicate.
			relations.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Reads the instance's value at call time; a Nothing instance throws here.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through payment vouchers. The alias must reappear as the start alias
			' below.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The cash account hangs off the voucher alias, unaliased.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the cash account fields, as in the other cash account routes.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' Only customers with a payment voucher on this cash account match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="cashAccountInstance">Pass along a valid entity instance of the type "CashAccountEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must stay identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused by the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The unaliased target matches the instance field.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is taken from the instance when the call runs.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related entities.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="creditMemoPurposeInstance">Pass along a valid entity instance of the type "CreditMemoPurposeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, creditMemoPurposeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through credit memos. The alias "CustomerCreditMemo_" links the two
			' joins.
			relations.Add(CustomerEntityBase.Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerCreditMemo_")
			' The purpose is joined from the credit memo alias and left unaliased for the filter
			' field.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the credit memo purpose fields is compared.
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' The inner join keeps only customers with a credit memo of this purpose.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="creditMemoPurposeInstance">Pass along a valid entity instance of the type "CreditMemoPurposeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, creditMemoPurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same joins as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the following Add.
			relations.Add(CustomerEntityBase.Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerCreditMemo_")
			' Unaliased target for the instance's field.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing creditMemoPurposeInstance throws before any query is sent.
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The currency is reached through receipt vouchers. The alias must match the start
			' alias below.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The currency is joined from the voucher alias and left unaliased.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For currencies the compared field is position 1. The index is tied to the currency
			' field list, not to the other targets.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with a receipt voucher in this currency are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' Unaliased target for the predicate field.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the currency fields, read from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through credit memos, so a currency used only on receipts does not
			' match here.
			relations.Add(CustomerEntityBase.Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerCreditMemo_")
			' Joined from "CustomerCreditMemo_"; the currency is unaliased.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the currency fields.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join drops customers without a credit memo in this currency.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same chain as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next Add.
			relations.Add(CustomerEntityBase.Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerCreditMemo_")
			' Unaliased target so the instance field binds.
			relations.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through debit memos. The alias must be reused exactly below.
			relations.Add(CustomerEntityBase.Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerDebitMemo_")
			' The currency hangs off the debit memo alias, unaliased.
			relations.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the currency fields.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with a debit memo in this currency match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must match the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused by the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerDebitMemo_")
			' Unaliased target for the filter field.
			relations.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing currencyInstance throws NullReferenceException here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related data.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through payment vouchers; the alias links this join to the next.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The currency is joined from the payment voucher alias and left unaliased.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the currency fields.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Customers without a payment voucher in this currency are excluded.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="currencyInstance">Pass along a valid entity instance of the type "CurrencyEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the following Add.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' Unaliased so the instance's field resolves.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="debitMemoPurposeInstance">Pass along a valid entity instance of the type "DebitMemoPurposeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, debitMemoPurposeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through debit memos. The alias "CustomerDebitMemo_" must match below.
			relations.Add(CustomerEntityBase.Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerDebitMemo_")
			' The purpose is joined from the debit memo alias, unaliased for the filter.
			relations.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 2 of the debit memo purpose fields is compared.
			filter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' Only customers with a debit memo of this purpose come back.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="debitMemoPurposeInstance">Pass along a valid entity instance of the type "DebitMemoPurposeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, debitMemoPurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same joins as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerDebitMemo_")
			' Unaliased target for the predicate field.
			relations.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' No paging; the prefetch path applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through customer sales. The alias must be the start alias of the next
			' Add.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' The employee is matched through the sale's sales employee link only. Other employee
			' links on the sale play no part.
			relations.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For employees the compared field is position 1 of the employee fields.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join keeps only customers with a sale by this sales employee.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must stay in step with the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' The sales employee link is joined unaliased so the instance field binds.
			relations.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the employee fields, read at call time.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerServiceSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through service sales, independent of the customer sale route.
			relations.Add(CustomerEntityBase.Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerServiceSale_")
			' The employee is reached through the service sale's sales employee link and left
			' unaliased.
			relations.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the employee fields.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with a service sale by this employee match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerServiceSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerServiceSale_")
			' Unaliased target for the filter field.
			relations.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing employeeInstance throws before the query runs.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related entities.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerQuotation(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through quotations, so customers who were only quoted, without a sale,
			' can match.
			relations.Add(CustomerEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerQuotation_")
			' Joined from "CustomerQuotation_" through the sales employee link; the employee is
			' unaliased.
			relations.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the employee fields.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join requires at least one quotation by this employee.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerQuotation(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same chain as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the following Add.
			relations.Add(CustomerEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerQuotation_")
			' Unaliased so the instance's field resolves.
			relations.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is taken from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through asset sales. The alias must match the start alias below.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' The employee is joined through the asset sale's sales employee link and left
			' unaliased.
			relations.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the employee fields.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with an asset sale by this employee are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="employeeInstance">Pass along a valid entity instance of the type "EmployeeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must match the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused by the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' Unaliased target for the predicate.
			relations.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="paymentTypeInstance">Pass along a valid entity instance of the type "PaymentTypeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, paymentTypeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through receipt vouchers; the alias links the payment type join to it.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' The payment type link on the voucher is a separate relation from the customer link;
			' the target is unaliased.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For payment types the compared field is position 0 of the payment type fields.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' Only customers with a receipt voucher of this payment type match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="paymentTypeInstance">Pass along a valid entity instance of the type "PaymentTypeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next Add.
			relations.Add(CustomerEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerReceiptVoucher_")
			' Unaliased target for the instance field.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing paymentTypeInstance throws NullReferenceException here.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="paymentTypeInstance">Pass along a valid entity instance of the type "PaymentTypeEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, paymentTypeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through payment vouchers. The alias must be reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' The payment type is joined from the payment voucher alias, unaliased.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 0 of the payment type fields.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' The inner join drops customers without a payment voucher of this type.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="paymentTypeInstance">Pass along a valid entity instance of the type "PaymentTypeEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same joins as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerPaymentVoucher_")
			' Unaliased so the predicate's field binds.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related data.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through asset sales. The alias links to the warehouse join below.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' The warehouse is joined from the asset sale alias and left unaliased.
			relations.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For warehouses the compared field is position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with an asset sale from this warehouse match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerAssetSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must stay in step with the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerAssetSale_")
			' Unaliased target for the filter field.
			relations.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPos(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through Pos rows linked by the customer. The alias "Pos_" must be
			' reused exactly below.
			relations.Add(CustomerEntityBase.Relations.PosEntityUsingStrCustomerId, "Pos_")
			' The warehouse hangs off the "Pos_" alias and stays unaliased for the instance field.
			relations.Add(PosEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Pos_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join keeps only customers with a Pos row for this warehouse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPos(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused by the next Add.
			relations.Add(CustomerEntityBase.Relations.PosEntityUsingStrCustomerId, "Pos_")
			' Unaliased target so the predicate binds.
			relations.Add(PosEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Pos_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing warehouseInstance throws before any query is built.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through customer sales; the alias links to the warehouse join.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' The warehouse is joined from "CustomerSale_" and left unaliased.
			relations.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with a sale from this warehouse come back.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerSale(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same chain as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the following Add.
			relations.Add(CustomerEntityBase.Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerSale_")
			' Unaliased target for the instance field.
			relations.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is taken from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerReturn(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through customer returns, so a warehouse that only received returns
			' still matches.
			relations.Add(CustomerEntityBase.Relations.CustomerReturnEntityUsingStrCustomerId, "CustomerReturn_")
			' The warehouse is joined from the return alias, unaliased.
			relations.Add(CustomerReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerReturn_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join requires at least one return to this warehouse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerReturn(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Must match the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused below.
			relations.Add(CustomerEntityBase.Relations.CustomerReturnEntityUsingStrCustomerId, "CustomerReturn_")
			' Unaliased so the predicate's field resolves.
			relations.Add(CustomerReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerReturn_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance as it stands.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path loads related entities.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerQuotation(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through quotations. The alias must be repeated as the start alias
			' below.
			relations.Add(CustomerEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerQuotation_")
			' The warehouse is joined from "CustomerQuotation_" and left unaliased.
			relations.Add(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Only customers with a quotation on this warehouse match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerQuotation(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Kept identical to the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias shared with the next line.
			relations.Add(CustomerEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerQuotation_")
			' Unaliased target for the filter field.
			relations.Add(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from the instance at call time.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="pageNumber">If the resultset should be returned in smaller blocks, the block number to return</param>
		''' <param name="pageSize">If the resultset should be returned in smaller blocks, the blocksize, e.g. 10 elements per block</param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerDeliveryNote(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Fresh relations per call.
			Dim relations As IRelationCollection = New RelationCollection()
			' The route is through delivery notes; the alias links the warehouse join to it.
			relations.Add(CustomerEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrCustomerId, "CustomerDeliveryNote_")
			' The warehouse hangs off the delivery note alias, unaliased for the instance field.
			relations.Add(CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Position 1 of the warehouse fields.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' The inner join keeps only customers with a delivery note from this warehouse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities which match the propertyvalues defined in the Parameters collection supplied. A convenience method.</summary>
		''' <param name="containingTransaction">The transaction to use for the retrieval, or null if the DAO should create and close a connection</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned resultset.</param>
		''' <param name="entityFactoryToUse">Specific factory to use. If null, the factory of the actual type of the entity to retrieve will be used.</param>
		''' <param name="warehouseInstance">Pass along a valid entity instance of the type "WarehouseEntity", so the correct filter can be created for you</param>
		''' <param name="prefetchPathToUse">The path to prefetch. Examples are: 'prefetchPath.Add(CustomerEntity.PrefetchPathCustomerReceiptVoucber)' </param>
		''' <returns>True if succeeded and resultset is filled, false otherwise. If the filter produces no matches, it still returns true, but with 0 elements.</returns>
		Public Function GetMultiUsingWarehouseCollectionViaCustomerDeliveryNote(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' Same joins as the paging overload.
			Dim relations As IRelationCollection = New RelationCollection()
			' Alias reused by the next Add.
			relations.Add(CustomerEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrCustomerId, "CustomerDeliveryNote_")
			' Unaliased so the predicate's field binds here.
			relations.Add(CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing warehouseInstance throws NullReferenceException before the fetch.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' No paging; the prefetch path is applied to every fetched customer.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary> Deletes entities which are related to the passed in account instance.</summary>
		''' <param name="containingTransaction">Transaction to use for the deletes. </param>
		''' <param name="accountInstance">FK Instance to pass along, so the filter can be created</param>
		''' <returns>The amount of rows deleted</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, accountInstance As IEntity) As Integer
			' The filter is built the same way as in GetMulti, so both methods reach the same
			' customers for a given account.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' With accountInstance Nothing, fkFilter carries no condition, and the delete is not
			' limited to one account.
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fields)
			' Rows are deleted straight from the filter, so customer entities already in memory
			' are not marked as deleted.
			Return MyBase.DeleteMulti(containingTransaction, fkFilter)
		End Function

		''' <summary>Updates objects in the database which match the filter, which are related to the account passed.</summary>
		''' <param name="entityWithNewValues">Entity with the new values. Fields which aren't set will be ignored. Fields which are set but have NULL values in it will be set to NULL in the database. Fields which are set to new values will be changed to this value in the database.</param>
		''' <param name="containingTransaction">Transaction to use or null if a transaction isn't available.</param>
		''' <param name="accountInstance">FK instance to pass along, so the filter can be created</param>
		''' <returns>amount of rows affected</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, accountInstance As IEntity) As Integer
			' The update targets the same rows the account overload of GetMulti would fetch.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
			' As with the delete, a Nothing account leaves the filter without a condition.
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fields)
			' Only fields set on entityWithNewValues are written, and the same values go to every
			' row the filter matches.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, fkFilter)
		End Function

		''' <summary>Determines which connection has to be used based on the transaction active in the transaction to use or otherwise, if an action query is to be performed, a new connection from the pool.</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		''' <returns>the connection to use</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As System.Data.IDbConnection
			' With a transaction, its connection is used, so reads and writes share one connection
			' and see each other's changes.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter object, is service method, DON'T USE, use the method from DbUtils</summary>
		''' <returns>a new DataAdapter object</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Every DAO gets its adapter from DbUtils, so adapter settings are kept in one place.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a predicate filter using the FK fields supplied, so entity instances can be passed to the proper PerformGetMulti call.</summary>
		''' <param name="accountInstance">IEntity implementing instance of type AccountEntity</param>
		''' <param name="fieldsToReturn">Valid fields object needed so we know which field in the entity instance gives us the right value.</param>
		''' <returns>Valid predicate if on one of the @accountInstance its fields a value is set which can be used for filtering, otherwise an empty but valid predicate</returns>
		Private Function CreateFilterUsingForeignKeys(accountInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			' The predicate expression starts empty; with no account given, it stays empty and the
			' customer rows are not narrowed by account at all.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' A Nothing account is the only case that skips the condition, so callers that mean
			' "no customers" must not pass Nothing.
			If accountInstance IsNot Nothing Then
				' Position 22 of the customer fields is matched against the account's
				' StrAccountId. The cast throws InvalidCastException if the instance is any entity
				' other than AccountEntity. If the customer field order changes, this index points
				' at a different column.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(22), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If

			' The returned expression is always a new object, never Nothing, so callers can add to
			' it without a null check.
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
