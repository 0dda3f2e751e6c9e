Imports System
Imports System.Data


Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace DaoClasses

	Partial Public Class CashAccountDAO 
		Inherits DaoBase	


		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.BankDepositCashEntity-BankDepositCashEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias names the intermediary BankDepositCash table in the join. The next Add
			' must start from this exact alias, or its join would not attach to the same table
			' instance.
			relations.Add(CashAccountEntityBase.Relations.BankDepositCashEntityUsingStrCashAccountId, "BankDepositCash_")
			' The currency end gets no alias (String.Empty), so the unaliased currency field in
			' the filter below binds to this joined table. Giving it an alias would leave the
			' filter referring to a table the joins do not name.
			relations.Add(BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' No value is passed, so the predicate compares against the value the instance's field
			' at index 1 currently holds; that field must be set before the call. The index is
			' positional, so reordering the entity's fields changes which column is compared.
			' currencyInstance is typed as IEntity, so nothing here checks that it is a currency
			' entity. A Nothing instance throws here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Unqualified call, resolved by overload on the IPrefetchPath argument; the result and
			' the filled collection come straight from that fetch, using the joins and filter
			' built above.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.EmployeeSalaryDetailEntity-EmployeeSalaryDetailEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same two-step join as the other overloads, through EmployeeSalaryDetail; the alias
			' string must be identical in both Add calls.
			relations.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' Unaliased currency end, so the filter's field resolves against this join.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares with the current value of currencyInstance field 1; a Nothing instance
			' fails here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' MyBase pins the call to the base class's paging overload, even if this partial class
			' declares a matching one. pageNumber and pageSize pass through unchanged, so their
			' meaning and limits are whatever that overload applies.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.EmployeeSalaryDetailEntity-EmployeeSalaryDetailEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches on the value already held in currencyInstance field 1; a Nothing instance
			' fails here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the fetch above: same joins and filter, with prefetchPathToUse
			' instead of paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.EmployeePaymentVoucherEntity-EmployeePaymentVoucherEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias ties this join to the start of the next one; changing one without the
			' other splits the path.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' No end alias, so the unaliased currency field in the filter applies to this table.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses the current value in currencyInstance field 1 as the comparison value; it must
			' be set, and the instance must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paging is handled entirely by the base overload; both paging arguments pass through
			' as given.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.EmployeePaymentVoucherEntity-EmployeePaymentVoucherEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Alias shared with the next Add so the currency join starts from this
			' EmployeePaymentVoucher table.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on whatever currencyInstance field 1 holds at call time.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant; same joins and filter as the paging overload above.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.MiscellaneousRevenueEntity-MiscellaneousRevenueEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The MiscellaneousRevenue alias must match the start alias in the next Add.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' Currency stays unaliased so the filter field below binds here.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares with the current value of currencyInstance field 1; a Nothing instance
			' throws before the query.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Base paging overload; pageNumber and pageSize are not checked here.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.MiscellaneousRevenueEntity-MiscellaneousRevenueEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Alias shared with the next line's start alias; both must change together.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses the value currently in currencyInstance field 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the MiscellaneousRevenue fetch.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.CustomerReceiptVoucherEntity-CustomerReceiptVoucherEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The CustomerReceiptVoucher alias must equal the start alias of the currency join.
			relations.Add(CashAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' Unaliased currency end so the filter's field targets this table.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Comparison value is taken from currencyInstance field 1 as it stands; a Nothing
			' instance fails here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Base paging overload; arguments pass through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CurrencyEntity, through the relation(s) CashAccountEntity.CustomerReceiptVoucherEntity-CustomerReceiptVoucherEntity.CurrencyEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="currencyInstance">An instance of a EntityType.CurrencyEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Alias must match the next Add's start alias.
			relations.Add(CashAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches on the current value of currencyInstance field 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the CustomerReceiptVoucher fetch.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CustomerEntity, through the relation(s) CashAccountEntity.CustomerPaymentVoucherEntity-CustomerPaymentVoucherEntity.CustomerEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="customerInstance">An instance of a EntityType.CustomerEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' From here the path ends at the customer table, not currency; the
			' CustomerPaymentVoucher alias must match the next Add's start alias.
			relations.Add(CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
			' The customer end gets no alias, so the unaliased customer field in the filter binds
			' to this joined table.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares against the value currently in customerInstance field 1. It is typed as
			' IEntity, so passing another entity type is not caught here; its field would refer to
			' a table outside these joins. A Nothing instance throws here.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			' MyBase selects the base paging overload; pageNumber and pageSize are passed through
			' unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CustomerEntity, through the relation(s) CashAccountEntity.CustomerPaymentVoucherEntity-CustomerPaymentVoucherEntity.CustomerEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="customerInstance">An instance of a EntityType.CustomerEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Alias shared with the customer join's start alias on the next line.
			relations.Add(CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses the current value in customerInstance field 1; it must be set before the call.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the CustomerPaymentVoucher fetch.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CustomerEntity, through the relation(s) CashAccountEntity.CustomerAssetSaleEntity-CustomerAssetSaleEntity.CustomerEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="customerInstance">An instance of a EntityType.CustomerEntity object.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Amount of rows per page</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The CustomerAssetSale alias must match the start alias of the customer join.
			relations.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			' Unaliased customer end so the filter field binds to this join.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Comparison value comes from customerInstance field 1 as it stands; a Nothing
			' instance fails here.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			' Base paging overload; paging arguments are not validated here.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a multiple CashAccountEntity objects using EntityType.CustomerEntity, through the relation(s) CashAccountEntity.CustomerAssetSaleEntity-CustomerAssetSaleEntity.CustomerEntity</summary>
		''' <param name="containingTransaction">The Transaction object if this action should run in a transaction. If not, pass in Nothing</param> 
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to retrieve all items.</param>
		''' <param name="sortClauses">ISortExpression object which specifies how the query should be sorted. Specify <i>Nothing</i> to ignore.</param>
		''' <param name="entityFactoryToUse">a custom entity factory to use</param>
		''' <param name="customerInstance">An instance of a EntityType.CustomerEntity object.</param>
		''' <param name="prefetchPathToUse">The path to prefetch</param>
		''' <returns>Returnes true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToTake As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Alias must match the next Add's start alias so both joins share one
			' CustomerAssetSale table.
			relations.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches on the current value of customerInstance field 1.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the CustomerAssetSale fetch.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


	End Class

End Namespace
