Imports System
Imports System.Data

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace DaoClasses
	''' <summary>Data-access class for entities of type: EmployeePurposeEntity.</summary>
	Public Class EmployeePurposeDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' The Access dynamic query engine fixes the SQL dialect for every query this DAO
			' builds. InheritanceHierarchyType.None adds no subtype discrimination. The entity
			' name is passed as it is and has to match the name the factory and inheritance
			' provider use.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeePurposeEntity", new EmployeePurposeEntityFactory())
		End Sub

		#Region "ORMEvents"
		#End Region
		#Region "Class Property Declarations"
		''' <summary>Overloaded CTor which is used for deserialization purposes.</summary>
		Friend Sub New( _ 
			inheritanceInfoProviderToUse As IInheritanceInfoProvider, _ 
			dqeToUse As DynamicQueryEngineBase, _ 
			typeOfInheritance As InheritanceHierarchyType, _ 
			entityName As String, _ 
			entityFactory As IEntityFactory)
			' The supplied engine, hierarchy type and factory are used instead of the fixed Access
			' choices of the public constructor.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	
		End Sub		
		#End Region
		
		#Region "Standard DataAccess methods"
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="accountInstance">IEntity object, should be of type 'AccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="Filter">The Filter object to add to the query. See the various overloads for details about what to specify here.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Uses therefore field AccountId. </remarks>
		Overloads _ 
			Public Function GetMulti(containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			Filter As IPredicateExpression, _ 
			accountInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean

			' The factory is stored on the instance, not passed along with the query, so it stays
			' in effect after this call returns.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim selectFilter As IPredicateExpression
			Dim fieldsInResultSet As IEntityFields
			' This field set is used only as the source of the foreign-key field for the filter.
			' It is not handed to the fetch, so it does not shape the returned columns.
			fieldsInResultSet = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			' The account predicate indexes into fieldsInResultSet, so that set must be the
			' EmployeePurpose field set created just above. A Nothing account gives an empty
			' predicate, and then only Filter, if one is given, narrows the fetch.
			selectFilter = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsInResultSet)
			' Filter is optional. When it is Nothing the account predicate alone applies. When
			' both are absent, nothing here restricts the rows beyond maxNumberOfItemsToReturn and
			' paging.
			If Not Filter is Nothing Then
				' AddWithAnd means a row must match both the account and the caller's predicate.
				' Filter can therefore only narrow the account's purposes, never add purposes from
				' other accounts.
				selectFilter.AddWithAnd(Filter)
			End If
			' selectFilter reaches the base call as it is, even when empty; nothing here rejects
			' an empty expression. pageNumber and pageSize are forwarded unchanged.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		 
		''' <summary>Retrieves all related data in a dataTable for the caller, related using a relation the caller has with the entity, using a filter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="selectFilter">The Filter to apply, can be a relational Filter. Valid input is a predicate, predicateContainer, sectionContainer or filter</param>
		''' <param name="relations">The set of relations to walk to retrieve the entities to fill the hierarchical result with</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>Filled datatable</returns>
		Public Overridable Overloads Function GetMultiAsDataTable( _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression , _ 
			selectFilter As IPredicate, _
		 	relations As IRelationCollection, _ 
		 	pageNumber As Integer, _ 
			pageSize As Integer) As DataTable

			' This is a straight pass-through that adds no entity-specific predicate, so
			' selectFilter and relations alone decide the rows. The voucher aliases used by the
			' GetMultiUsing methods exist only if the caller's relations define them.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)			
		End Function

				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="accountChequeInstance">IEntity object, should be of type 'AccountChequeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			accountChequeInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This joins EmployeePurpose to its payment vouchers under the alias
			' "EmployeePaymentVoucher_". The next relation must start from this same alias, so
			' both joins run through one voucher row.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' The join starts at the "EmployeePaymentVoucher_" alias and leaves the cheque side
			' unaliased (String.Empty), so the unaliased cheque field in the filter resolves to
			' this join. JoinHint.None keeps the relation's default join instead of forcing an
			' outer one.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The two-argument FieldCompareValuePredicate compares against the value currently
			' held in field 2 of the passed cheque entity. A Nothing accountChequeInstance throws
			' here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' This goes to the base GetMulti overload that takes relations plus paging. The filter
			' holds only the cheque predicate, so every other restriction comes from the joins.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="accountChequeInstance">IEntity object, should be of type 'AccountChequeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			accountChequeInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same chain as the paged overload. The two have to change together, or
			' paged and unpaged fetches for one cheque return different purposes.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must stay 2 to match the paged overload. Both read the compared value from
			' the cheque entity passed in.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Where the paged overload passes page arguments, this variant passes
			' prefetchPathToUse, so it fetches without paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankInstance">IEntity object, should be of type 'BankEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' Bank lookups go through receipt vouchers under the alias "EmployeeReceiptVoucher_",
			' not through payment vouchers. A bank linked only through payment vouchers does not
			' match here.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' The bank side is left unaliased so that the bank field in the filter resolves to
			' this join. The start alias must equal the one set on the line above.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field index 3 is used here, while the cheque and account lookups use 2. Each index
			' follows its own entity's field order, so it cannot be copied between methods
			' unchecked. A Nothing bankInstance throws here.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' pageNumber and pageSize pass through unchanged. Any range rules for them belong to
			' the base overload.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankInstance">IEntity object, should be of type 'BankEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This keeps the receipt-voucher chain identical to the paged bank overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This must stay in step with the paged overload's index 3, since both compare the
			' same bank value.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This is the unpaged bank fetch; prefetchPathToUse takes the place of the page
			' arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankAccountInstance">IEntity object, should be of type 'BankAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankAccountInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The bank account is reached through receipt vouchers here, and through payment
			' vouchers in the methods below. Both routes share the shape, not the alias.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' The chain starts at "EmployeeReceiptVoucher_" and leaves the bank account unaliased,
			' so the filter field binds to this join.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value compared is read from field 2 of the passed bank account entity. A Nothing
			' bankAccountInstance throws before the query is built.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paging arguments go unchanged to the base call.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankAccountInstance">IEntity object, should be of type 'BankAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankAccountInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same receipt-voucher route as the paged bank account overload, and it
			' must change with it.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index has to match the paged overload, or the two disagree on which bank account
			' they filter by.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the unpaged variant; prefetchPathToUse replaces the page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankAccountInstance">IEntity object, should be of type 'BankAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankAccountInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the payment-voucher route for bank accounts. Its alias differs from the
			' receipt route, and that alias must be reused on the next line.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' Starting at "EmployeePaymentVoucher_" ties the bank account join to the voucher
			' joined just above, not to some other voucher row.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same field index 2 as the receipt-voucher bank account lookup, because
			' the compared entity is again a bank account.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="bankAccountInstance">IEntity object, should be of type 'BankAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			bankAccountInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the payment-voucher chain for the unpaged bank account fetch. Keep it
			' identical to the paged one.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value is read from the bank account entity passed in. A Nothing
			' instance throws here.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="cashAccountInstance">IEntity object, should be of type 'CashAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			cashAccountInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' Cash accounts are reached through receipt vouchers under "EmployeeReceiptVoucher_".
			' The following relation depends on that exact alias text.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' The cash account side is unaliased, so the filter's cash account field refers to
			' this joined row.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value compared is read from field 2 of the passed cash account. A Nothing
			' cashAccountInstance throws before the query runs.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paging is forwarded unchanged. The row set is decided by the joins and the single
			' compare.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="cashAccountInstance">IEntity object, should be of type 'CashAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			cashAccountInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same receipt-voucher chain as the paged cash account overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must match the paged overload so that both variants filter on the same
			' cash account value.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="cashAccountInstance">IEntity object, should be of type 'CashAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			cashAccountInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the payment-voucher route for cash accounts. The alias on the next line has
			' to equal this one.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' Chaining from "EmployeePaymentVoucher_" keeps the cash account joined through the
			' voucher that references the purpose.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares against the passed cash account's field 2, as in the receipt-voucher
			' variant.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="cashAccountInstance">IEntity object, should be of type 'CashAccountEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			cashAccountInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This keeps the payment-voucher chain in step with the paged cash account overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must match the paged overload, and a Nothing instance throws here.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="currencyInstance">IEntity object, should be of type 'CurrencyEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			currencyInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' Currency lookups through payment vouchers start with the purpose-to-voucher join
			' under "EmployeePaymentVoucher_".
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' The currency side is left unaliased, so the currency field in the filter binds to
			' this join.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Currency uses field index 1, unlike the account-type lookups. The value comes from
			' the passed currency entity, and a Nothing currencyInstance throws here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paging goes through unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="currencyInstance">IEntity object, should be of type 'CurrencyEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			currencyInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same payment-voucher chain as the paged currency overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must stay 1 to match the paged currency overload.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="currencyInstance">IEntity object, should be of type 'CurrencyEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			currencyInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the receipt-voucher route for currencies. The alias text must match the next
			' relation's start alias.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' The chain from "EmployeeReceiptVoucher_" keeps the currency joined through the same
			' voucher that references the purpose.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 1 as the payment-voucher currency lookup, read from the
			' passed currency entity.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="currencyInstance">IEntity object, should be of type 'CurrencyEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			currencyInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This keeps the receipt-voucher chain in step with the paged currency overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must match the paged overload, and a Nothing instance throws here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="employeeInstance">IEntity object, should be of type 'EmployeeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			employeeInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' Employees are reached through payment vouchers, not through any direct link from the
			' purpose, so a purpose matches only when a voucher ties it to the employee.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' The employee side is unaliased so the filter field resolves to this join. It starts
			' from the alias set just above.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Employee uses field index 1. The value comes from the passed employee entity, and a
			' Nothing employeeInstance throws here.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="employeeInstance">IEntity object, should be of type 'EmployeeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			employeeInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same payment-voucher chain as the paged employee overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must match the paged employee overload.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="employeeInstance">IEntity object, should be of type 'EmployeeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			employeeInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the receipt-voucher route for employees. A purpose tied to the employee only
			' through payment vouchers does not match here.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' Chaining from "EmployeeReceiptVoucher_" binds the employee to the voucher joined
			' above.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 1 as the payment-voucher employee lookup.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="employeeInstance">IEntity object, should be of type 'EmployeeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			employeeInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This keeps the chain in step with the paged receipt-voucher employee overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="paymentTypeInstance">IEntity object, should be of type 'PaymentTypeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			paymentTypeInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' Payment types are reached through receipt vouchers under "EmployeeReceiptVoucher_".
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			' This relation joins on an integer key, unlike the string keys of the other lookups.
			' The compared value's type must match that column.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Payment type uses field index 0, read from the passed payment type entity. A Nothing
			' paymentTypeInstance throws here.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="paymentTypeInstance">IEntity object, should be of type 'PaymentTypeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			paymentTypeInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the same receipt-voucher chain as the paged payment type overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must stay 0 to match the paged overload.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="paymentTypeInstance">IEntity object, should be of type 'PaymentTypeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of rows on a page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			paymentTypeInstance As IEntity, _ 
			pageNumber As Integer, _ 
			pageSize As Integer) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This is the payment-voucher route for payment types. The next relation must start
			' from this alias.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			' This is the integer-keyed join again, here starting from "EmployeePaymentVoucher_".
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares against field 0 of the passed payment type, as the receipt-voucher
			' variant does.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeePurposeCollection several EmployeePurposeEntity objects, using a relation the caller has with the entity, or in case of an InheritanceHierarchyType the type the query will target, using a filter and a page number. </summary>
		''' <param name="paymentTypeInstance">IEntity object, should be of type 'PaymentTypeEntity' which it will try to retrieve the related entities for.</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the entities retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass Nothing for no sorting</param>
		''' <param name="entityFactoryToUse">[OBSOLETE] Specific entityfactory to use, for static calls this should be Nothing.</param>
		''' <param name="prefetchPathToUse">[OBSOLETE] Prefetch path to use, for static calls this should be nothing</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher( _ 
			containingTransaction As ITransaction, _ 
			collectionToFill As IEntityCollection, _ 
			maxNumberOfItemsToReturn As Long, _ 
			sortClauses As ISortExpression, _ 
			entityFactoryToUse As IEntityFactory, _ 
			paymentTypeInstance As IEntity, _ 
			prefetchPathToUse As IPrefetchPath) As Boolean
						
			Dim fieldsPresent As IEntityFields
			fieldsPresent = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This keeps the chain in step with the paged payment-voucher payment type overload.
			relations.Add(EmployeePurposeEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index must match the paged overload, and a Nothing instance throws here.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
				
		
		''' <summary>Deletes entities from the persistent storage, using a predicate or a predicateExpression to select the entities to delete, or deletes all entities if no filter is specified.</summary>
		''' <param name="accountInstance">the account instance to delete entities for</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <returns>the amount of objects effected by the delete action.</returns>
		''' <remarks>Uses therefore field AccountId</remarks>
		Overloads Public _ 
			Function DeleteMulti(containingTransaction As ITransaction, _ 
			accountInstance As IEntity) As Integer

			Dim bucket As IPredicateExpression
			Dim fieldsAreNullFilter As IEntityFields
			' This field set exists only so CreateFilterUsingForeignKeys can index into it. It
			' must be built for EmployeePurposeEntity, because the foreign-key position is read
			' from it.
			fieldsAreNullFilter = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)
			' Passing Nothing for accountInstance leaves the bucket empty. The delete is then not
			' narrowed to any account, which is the "no filter" case in the summary above and
			' covers every EmployeePurpose row.
			bucket = CreateFilterUsingForeignKeys(accountInstance, fieldsAreNullFilter)
			Return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function

		''' <summary>Updates directly in the persistent storage, entities using the predicateExpression specified</summary>
		''' <remarks>Does not update the entities in the calling collection, only those in the persistent storage! If one needs the calling collection to be updated, a refetch has to be done.</remarks>
		''' <returns>Amount of updated records</returns>
		''' <param name="entityWithNewValues">Entity which holds the new field values</param>
		'''<param name="containingTransaction">The transaction object to use for the action. Can be Nothing.</param>
		''' <param name="accountInstance">the account instance to update entities for</param>
		Overloads Public _
		Function UpdateMulti(entityWithNewValues As IEntity, _
							 containingTransaction As ITransaction, _
			accountInstance As IEntity) As Integer
			Dim bucket As IPredicateExpression
			Dim fieldsAreNullFilter As IEntityFields
			' This is built for the same reason as in DeleteMulti. The foreign-key field comes
			' from this set, not from entityWithNewValues.
			fieldsAreNullFilter = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePurposeEntity)
			' The same empty-bucket rule applies here. A Nothing accountInstance leaves the update
			' with no account restriction, so the new values go to every EmployeePurpose row
			' rather than to one account's purposes.
			bucket = CreateFilterUsingForeignKeys(accountInstance, fieldsAreNullFilter)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function
				
		#End Region

		#Region "Custom DAO code"
		''' <summary>
		''' Connection choice for every action of this DAO goes through DbUtils with the transaction
		''' passed in, so a change there affects all of these queries at once.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection			
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
	
		''' <summary>
		''' The adapter behind the DataTable fetches also comes from DbUtils, keeping it tied to the
		''' same data source as DetermineConnectionToUse.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		#End Region

		#Region "Included code"
		''' <summary> Create a filter using the specified entity to extract foreign key values </summary>
		Private Function CreateFilterUsingForeignKeys(accountInstance as IEntity, _
								fieldsToReturn as IEntityFields) As IPredicateExpression
			' A new expression is built on each call, so predicates a caller ANDs onto the result
			' never carry into a later call.
			Dim filter as IPredicateExpression = new PredicateExpression()
			' A Nothing account adds no predicate, so the expression comes back empty and carries
			' no account restriction at all. Every caller in this class inherits that behaviour.
			If Not accountInstance is Nothing Then
				' DirectCast throws InvalidCastException for any entity other than AccountEntity,
				' so typing the parameter as IEntity does not widen what callers may pass. Index 6
				' is a position in the EmployeePurpose field set built by the caller. It has to
				' follow the generated field order, or the compare quietly lands on another
				' column.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			return filter
		End Function
		#End Region
	End Class
End Namespace
