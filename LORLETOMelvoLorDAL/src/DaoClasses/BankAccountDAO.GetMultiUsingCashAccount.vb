Imports System.Data.SqlTypes

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses

	''' <summary>
	''' General DAO class for the BankAccountEntity which is an entity of type 'bus_mst_tbl_BankAccount'. All custom DAO logic should be placed in this class. 
	''' </summary>
	Partial Public Class BankAccountDAO
		Inherits DaoBase

#Region "Included code"

#Region " Class Member Declarations "
#End Region

#End Region

		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through EmployeeSalaryDetailEntity (or EmployeeSalaryDetailCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through EmployeeSalaryDetailEntity (or EmployeeSalaryDetailCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This overload finds the bank accounts linked to one cash account through salary
			' detail rows. It takes a prefetch path and does not page. Each linking table below
			' has two overloads that build this same query: one pages the result and the other
			' prefetches related entities.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias given to the salary detail side here must be the same string used as the
			' start alias of the next relation. That way both joins go through one salary detail
			' table instance. If the two literals differ, the second join no longer starts from
			' the rows joined to the bank account, and the link to the cash account is lost.
			relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			' The cash account end is left without an alias (String.Empty) because the filter
			' below uses a field taken from cashAccountInstance, which carries no alias. Aliasing
			' this end would stop the filter from binding to this join. Neither relation asks for
			' an outer join, so a bank account with no salary detail row pointing at the given
			' cash account is not returned.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			' The filter holds a single predicate, so the cash account match is the only condition
			' on the result.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' No value is passed to the predicate, so it compares with the current value of field
			' index 2 of cashAccountInstance. cashAccountInstance must not be Nothing, because its
			' Fields are read here. The index follows the field order of the cash account entity,
			' so if that order changes, a different column is compared.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' maxNumberOfItemsToReturn caps the rows after the join and filter. When sortClauses
			' is Nothing, the database decides which rows survive the cap. Pass Nothing for
			' containingTransaction to run outside a transaction.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through MiscellaneousPaymentEntity (or MiscellaneousPaymentCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through MiscellaneousPaymentEntity (or MiscellaneousPaymentCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This overload builds the same query as the salary detail version, but through the
			' miscellaneous payment table, and it returns one page instead of prefetching related
			' entities.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "MiscellaneousPayment_" must match the start alias in the next Add call exactly.
			' Otherwise the two joins do not share the miscellaneous payment rows.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			' The cash account end stays unaliased so that the unaliased field used in the filter
			' binds to it.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paging runs on the sorted, filtered join. For example, pageNumber 3 with pageSize 20
			' asks for rows 41 to 60. Without sortClauses the row order is not fixed, so
			' successive pages can repeat or skip bank accounts.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through MiscellaneousPaymentEntity (or MiscellaneousPaymentCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through MiscellaneousPaymentEntity (or MiscellaneousPaymentCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the miscellaneous payment query above. The joins
			' and filter are identical, and only the final call differs.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must match the start alias on the following line, so both joins use one
			' miscellaneous payment table instance.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The filter reads field index 2 from cashAccountInstance, which therefore must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' The prefetch path is applied to the bank accounts this query returns. It does not
			' widen the cash account filter.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through EmployeeReceiptVoucherEntity (or EmployeeReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through EmployeeReceiptVoucherEntity (or EmployeeReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This paging overload joins bank accounts to the cash account through employee
			' receipt voucher rows.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "EmployeeReceiptVoucher_" is shared with the start alias of the next relation.
			' Renaming one literal without the other breaks the chain from bank account to cash
			' account.
			relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			' Both joins are inner, so only bank accounts with at least one employee receipt
			' voucher row pointing at this cash account are returned.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paging only gives stable page boundaries when sortClauses fixes the order.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through EmployeeReceiptVoucherEntity (or EmployeeReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through EmployeeReceiptVoucherEntity (or EmployeeReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the employee receipt voucher query. It builds
			' the same joins and filter and does not page.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias on the next line.
			relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' This reads field index 2 of cashAccountInstance, so a Nothing instance fails here
			' before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through CustomerPaymentVoucherEntity (or CustomerPaymentVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through CustomerPaymentVoucherEntity (or CustomerPaymentVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This paging overload joins through customer payment voucher rows.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "CustomerPaymentVoucher_" ties this join to the next one. Both literals must stay
			' identical.
			relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
			' The cash account end is unaliased so that the unaliased filter field binds to it.
			' With inner joins, bank accounts without a matching customer payment voucher row are
			' left out.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' pageNumber and pageSize select a slice of the sorted result. Leave sortClauses set
			' when paging, or page contents can shift between calls.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through CustomerPaymentVoucherEntity (or CustomerPaymentVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through CustomerPaymentVoucherEntity (or CustomerPaymentVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the customer payment voucher query, with the
			' same joins and filter.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias on the next line.
			relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The filter takes field index 2 from cashAccountInstance, so the instance must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through WithdrawalEntity (or WithdrawalCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through WithdrawalEntity (or WithdrawalCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This paging overload joins through withdrawal rows.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "Withdrawal_" must match the start alias in the next Add call. Otherwise the
			' withdrawal rows joined to the bank account are not the ones joined to the cash
			' account.
			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			' The cash account end has no alias because the filter field carries none. Only bank
			' accounts with a withdrawal row pointing at this cash account are returned.
			relations.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Without sortClauses, page order is left to the database.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through WithdrawalEntity (or WithdrawalCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through WithdrawalEntity (or WithdrawalCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the withdrawal query, with the same joins and
			' filter.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias on the next line.
			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The filter takes field index 2 from cashAccountInstance, so the instance must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through VendorReceiptVoucherEntity (or VendorReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through VendorReceiptVoucherEntity (or VendorReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This paging overload joins through vendor receipt voucher rows.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "VendorReceiptVoucher_" is shared with the start alias of the next relation, and the
			' two must stay identical.
			relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			' The cash account end is unaliased so that the unaliased filter field binds to it.
			' With inner joins, bank accounts with no matching vendor receipt voucher row are
			' excluded.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Set sortClauses when paging so that page boundaries stay stable.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through VendorReceiptVoucherEntity (or VendorReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through VendorReceiptVoucherEntity (or VendorReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the vendor receipt voucher query, with the same
			' joins and filter.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias on the next line.
			relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The filter takes field index 2 from cashAccountInstance, so the instance must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through CustomerReceiptVoucherEntity (or CustomerReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through CustomerReceiptVoucherEntity (or CustomerReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This paging overload joins through customer receipt voucher rows.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "CustomerReceiptVoucher_" must match the start alias in the next Add call so that
			' both joins share one customer receipt voucher table instance.
			relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			' The cash account end has no alias because the filter field carries none. Only bank
			' accounts with a customer receipt voucher row for this cash account are returned.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The value compared is the current value of field index 2 of cashAccountInstance,
			' which must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Without sortClauses, successive pages can overlap or skip rows.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves in the calling BankAccountCollection object all BankAccountEntity objects, they're related to, through CustomerReceiptVoucherEntity (or CustomerReceiptVoucherCollection) related objects. 
		''' All BankAccountEntity objects, they're related to, through CustomerReceiptVoucherEntity (or CustomerReceiptVoucherCollection) related objects,  are added to the collection. Any previous contents of collectionToFill are removed.</summary>
		''' <param name="containingTransaction">Optional: An open transaction in which this query has to be executed or Nothing.</param>
		''' <param name="collectionToFill">Collection to be filled with the entity collection produced by this method's query. Any previous contents of collectionToFill are removed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional: The clauses used to sort the resultset returned. Specify Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Entity factory to use for producing the entity objects which will form the entity collection to return.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to be used as a filter in the WHERE clause of the query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for prefetching the graph of related entities.</param>
		''' <remarks>This method is most often used to eager load the part of the graph of related entities, reachable in collectionToFill. </remarks>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This is the prefetch counterpart of the customer receipt voucher query, with the
			' same joins and filter.
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias on the next line.
			relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()

			' The filter takes field index 2 from cashAccountInstance, so the instance must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)

		End Function

	End Class

End Namespace
