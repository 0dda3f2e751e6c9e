Imports System
Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace DaoClasses
	Partial Public Class BankAccountDAO
		Inherits DaoBase

#Region "Included Code"

#End Region


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through EmployeePaymentVoucherEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Only the two relations below shape the query. Their order matters, because the
			' second one starts from the alias the first one introduces.
			Dim relations As RelationCollection = New RelationCollection()

			' Joins each bank account to its employee payment vouchers. The alias names the
			' voucher side so the next relation can continue from it.
			relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			' The start alias must equal the end alias given on the previous line, so that both
			' joins go through the same voucher row. The empty end alias leaves the cash account
			' unaliased, and that is where the unaliased filter field below applies.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' No value is passed to the predicate, so it compares against the value currently held
			' in field index 2 of the given cash account. That field must be set before the call.
			' A Nothing instance throws a NullReferenceException here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paged overload: pageNumber and pageSize go straight to the base fetch, and no
			' prefetch path is used. The prefetch overload below builds the same joins and filter,
			' so a change to one must be copied to the other to keep both returning the same bank
			' accounts.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through EmployeePaymentVoucherEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same first join as the paged overload above; keep the alias text identical between
			' the two methods.
			relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same filter as the paged overload: field index 2 of the cash account supplies the
			' value.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Prefetch overload: no paging here, but the given path loads related objects into the
			' fetched bank accounts within the same call.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through BankDepositCashEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to cash bank deposits. The alias marks the deposit side for the
			' following relation.
			relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankDepositCash_")
			' The start alias repeats the one set for the deposit side above. A mismatch would
			' make this join start from an alias that nothing has introduced.
			relations.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same rule as the voucher lookups: the cash account's field index 2 supplies the
			' compared value, so it must be filled in before the call. A Nothing instance fails
			' here, before any database access.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paged fetch with the joins and filter built above. The prefetch variant below must
			' stay in step with it.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through BankDepositCashEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Mirrors the paged deposit-cash query exactly, apart from loading through a prefetch
			' path instead of paging.
			relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankDepositCash_")
			relations.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field index 2 of the cash account must already be set, as in the paged overload.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' No page bounds are applied here; the row cap still comes from
			' maxNumberOfItemsToReturn.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through VendorPaymentVoucherEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to vendor payment vouchers, aliasing the voucher side for the
			' next relation.
			relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			' Joining from the alias defined on the previous line keeps the cash account tied to
			' the same vendor voucher row as the bank account.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value compared is whatever field index 2 of the given cash account holds at call
			' time. An unset field filters on that unset value instead of failing.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paged variant of the vendor voucher lookup. Its joins and filter match the prefetch
			' variant below.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CashAccountEntity through VendorPaymentVoucherEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same relations as the paged vendor voucher lookup; keep both alias strings in step.
			relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filter value comes from field index 2 of the cash account at call time.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Eager-fetch variant: related objects named by the path are loaded along with the
			' bank accounts, with no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through BankDepositEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaBankDeposit(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to bank deposits. The link to currency goes through the deposit,
			' not through the bank account itself.
			relations.Add(BankAccountEntityBase.Relations.BankDepositEntityUsingStrBankAccountId, "BankDeposit_")
			' The shared alias chains bank account, deposit and currency through a single deposit
			' row. The currency end stays unaliased so the filter can reach it.
			relations.Add(BankDepositEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDeposit_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Currency filters read field index 1, while cash account filters read index 2. Each
			' index follows the field order of its own entity, so reordering those fields silently
			' changes the compared column without a compile error.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paged currency lookup through bank deposits. It shares joins and filter with the
			' prefetch overload below.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through BankDepositEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaBankDeposit(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same joins as the paged bank deposit lookup above; only the fetch style differs.
			relations.Add(BankAccountEntityBase.Relations.BankDepositEntityUsingStrBankAccountId, "BankDeposit_")
			relations.Add(BankDepositEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDeposit_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses field index 1 of the currency, matching the paged bank deposit overload.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Loads through the prefetch path with no paging; the filter and joins match the paged
			' overload.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through MiscellaneousRevenueEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to miscellaneous revenues, aliasing the revenue side for the
			' currency join.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
			' The revenue alias must match the previous line exactly; the currency side is left
			' without an alias on purpose, for the filter.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value comes from field index 1 of the given currency at call time. A
			' Nothing currency throws here before the query is built further.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paged fetch; the prefetch overload below must use the same relations and filter to
			' return the same set.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through MiscellaneousRevenueEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same revenue joins as the paged overload; keep both alias strings identical.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field index 1 of the currency supplies the compared value, as in the paged revenue
			' overload.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the revenue lookup, without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through MiscellaneousPaymentEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to miscellaneous payments. The currency is reached through the
			' payment row.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			' The payment alias links both joins to one payment row; renaming it in only one place
			' breaks the chain.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter carries no alias, so it binds to the unaliased currency side of the join
			' set up above.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paged payment lookup, kept in step with the prefetch overload below.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through MiscellaneousPaymentEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="prefetchPathToUse">The path to the objects to eager fetch as specified by the fetch expression.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same payment joins as the paged overload; a change there needs the same change here.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same currency field index as the paged payment overload; both must change together.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Eager-fetch variant of the payment lookup, with no page bounds.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves all BankAccountEntity objects that are related to the passed in CurrencyEntity through EmployeeSalaryDetailEntity.</summary>
		''' <param name="entityFactoryToUse">Factory to use to create the entity collection and the entities which will be contained in it.</param>
		''' <param name="containingTransaction">Containing transaction in which this fetch action has to take place, or null if not applicable.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into. This is also the container which determines all search/sort/... parameters. Make sure you initialize the filter in the container before passing it to this method.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the query would return more items, only the first maxNumberOfItemsToReturn items will be returned. When 0, no limitations are specified. </param>
		''' <param name="sortClauses">Sort clauses to specify the sort order of the items returned. If not specified no particular order is specified. Ignored if null</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>Will delete all previous content in the collection.</remarks>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins bank accounts to employee salary details, aliasing the detail side for the
			' currency join.
			relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			' Continues from the salary detail alias defined above to the currency, which stays
			' unaliased so the filter binds to it.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", string.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The currency instance must already hold the value at field index 1. The predicate
			' copies nothing else from it and ignores any other field.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Paged fetch of bank accounts tied to the currency through salary detail rows. The
			' filter and joins above fully define which rows qualify.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

	End Class

End Namespace
