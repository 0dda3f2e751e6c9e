' Fetches Currency entities linked to one bank account through an intermediate record: employee
' payment vouchers, employee salary details, customer receipt vouchers, bank deposits,
' miscellaneous revenue, cash bank deposits or customer payment vouchers. Every method follows the
' same three steps. It builds a relation chain from Currency to the intermediate entity and on to
' BankAccount, adds one equality predicate on the given bank account's field at index 2, and calls
' the inherited GetMulti to fill the caller's collection. Most intermediate kinds have two
' overloads, one taking a page number and size and one taking a prefetch path. No state is shared
' between calls.
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace DaoClasses
	Partial Public Class CurrencyDAO
		Inherits DaoBase
		
		''' <summary>
		''' Paged fetch of currencies used by employee payment vouchers that join to a bank account
		''' matching bankAccountInstance. The transaction, collection, limit, sort clauses, factory
		''' and paging values all go to GetMulti unchanged.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			' A new collection per call keeps each query's join list separate from every other
			' query.
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' The voucher end gets the alias "EmployeePaymentVoucher_" so that the next relation
			' starts from this same joined voucher instead of a second copy of that entity.
			relationsToWalk.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' Starts at the aliased voucher and leaves the BankAccount end unaliased, which is
			' what lets the unaliased predicate below match this joined bank account.
			relationsToWalk.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' No separate value is passed, so the compared value comes from the instance's field
			' at index 2 itself. A currency reaches the result only through a voucher whose joined
			' account has that value.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' The Boolean is whatever the base fetch reports, and code in the region below runs
			' after the fetch but before returning it.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the employee payment voucher query. It uses the same joins and filter
		''' but passes prefetchPathToUse instead of paging values, so it returns every match up to
		''' maxNumberOfItemsToReturn.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' The alias must be spelled exactly as in the next line, or the second join would not
			' start from this voucher.
			relationsToWalk.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' String.Empty leaves BankAccount without an alias so it lines up with the unaliased
			' field in the filter.
			relationsToWalk.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from bankAccountInstance at call time, so changing that field
			' before the call changes which currencies come back.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' This GetMulti overload takes a prefetch path in place of pageNumber and pageSize.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by employee salary details whose bank account
		''' matches bankAccountInstance. It has the same shape as the voucher queries, with
		''' EmployeeSalaryDetail as the link.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Aliasing the salary detail end as "EmployeeSalaryDetail_" ties both joins to one
			' joined row per salary detail.
			relationsToWalk.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' The start alias repeats the alias from the line above, and the empty end alias keeps
			' BankAccount matchable by the plain filter field.
			relationsToWalk.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the only predicate, so the bank account value is the sole restriction
			' besides the joins themselves.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Paging and sorting are left to GetMulti, and this method adds only the joins and the
			' filter.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the salary detail query, passing prefetchPathToUse to GetMulti instead
		''' of page values.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Joins Currency to EmployeeSalaryDetail under the alias "EmployeeSalaryDetail_".
			relationsToWalk.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' Continues from the aliased salary detail to an unaliased BankAccount.
			relationsToWalk.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares against the bank account instance's own field at index 2, since no explicit
			' value is given.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Returns the base fetch's result unchanged.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by customer receipt vouchers whose bank account
		''' matches bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' The alias "CustomerReceiptVoucher_" names the receipt voucher end, and the next line
			' relies on that exact string.
			relationsToWalk.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' The receipt voucher is the start of this join and BankAccount the unaliased end, so
			' a currency is reached only through a receipt voucher tied to the filtered account.
			relationsToWalk.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A currency used by many receipt vouchers for this account matches through each of
			' those vouchers.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' The page values and sort clauses are passed through as given.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the customer receipt voucher query.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Uses the same alias string as the paged overload, so the two overloads build equal
			' join chains.
			relationsToWalk.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' Keeping BankAccount unaliased here is what lets the filter field below attach to
			' this join.
			relationsToWalk.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Reads the comparison value from the instance's field at index 2.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Sends the prefetch path to GetMulti in place of paging.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by bank deposits whose bank account matches
		''' bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaBankDeposit(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaBankDeposit
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' The deposit end is aliased "BankDeposit_", which is distinct from the
			' "BankDepositCash_" alias used by the cash deposit queries.
			relationsToWalk.Add(CurrencyEntityBase.Relations.BankDepositEntityUsingStrCurrencyId, "BankDeposit_")
			' Goes from the aliased deposit to BankAccount with an empty end alias, matching the
			' unaliased predicate.
			relationsToWalk.Add(BankDepositEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDeposit_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' For example, if the instance's field at index 2 holds a given value, only deposits
			' joined to an account with that value let their currencies through.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' GetMulti receives the joins and filter built above together with the caller's paging
			' values.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaBankDeposit
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the bank deposit query, with the same joins and filter as the paged
		''' overload.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaBankDeposit(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaBankDeposit
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Links Currency to BankDeposit under the alias "BankDeposit_".
			relationsToWalk.Add(CurrencyEntityBase.Relations.BankDepositEntityUsingStrCurrencyId, "BankDeposit_")
			' The start alias must equal the alias on the line above so that both joins share one
			' deposit.
			relationsToWalk.Add(BankDepositEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDeposit_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Only the bank account's field at index 2 restricts the result.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Uses the overload that takes prefetchPathToUse and no page values.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaBankDeposit
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by miscellaneous revenue records whose bank account
		''' matches bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaMiscellaneousRevenue
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Aliases the revenue end "MiscellaneousRevenue_" for reuse as the start of the next
			' join.
			relationsToWalk.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' With an empty end alias, the BankAccount here is the one the unaliased filter field
			' refers to.
			relationsToWalk.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses the same predicate as every other method here, so only the join path differs
			' between methods.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Paging and sorting are delegated to GetMulti.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaMiscellaneousRevenue
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the miscellaneous revenue query.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaMiscellaneousRevenue
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Joins Currency to MiscellaneousRevenue with the alias "MiscellaneousRevenue_".
			relationsToWalk.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' Continues from the aliased revenue record to an unaliased BankAccount.
			relationsToWalk.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on the instance's field at index 2.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Passes prefetchPathToUse rather than paging values.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaMiscellaneousRevenue
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by cash bank deposits whose bank account matches
		''' bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaBankDepositCash
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' The alias "BankDepositCash_" keeps this join separate from the "BankDeposit_" alias
			' of the plain deposit queries.
			relationsToWalk.Add(CurrencyEntityBase.Relations.BankDepositCashEntityUsingStrCurrencyId, "BankDepositCash_")
			' Starts from the aliased cash deposit and ends at an unaliased BankAccount for the
			' filter to use.
			relationsToWalk.Add(BankDepositCashEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from the instance's field at index 2 when this predicate is built.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Results are added to collectionToFill by the base call.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaBankDepositCash
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Prefetch form of the cash bank deposit query.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaBankDepositCash
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Links Currency to BankDepositCash under the alias "BankDepositCash_".
			relationsToWalk.Add(CurrencyEntityBase.Relations.BankDepositCashEntityUsingStrCurrencyId, "BankDepositCash_")
			' The second join reuses that alias as its start and leaves BankAccount unaliased.
			relationsToWalk.Add(BankDepositCashEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Restricts results to the account value in the instance's field at index 2.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Uses the prefetch overload of GetMulti.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaBankDepositCash
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Paged fetch of currencies referenced by customer payment vouchers whose bank account
		''' matches bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPreGetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
	
			Dim relationsToWalk As RelationCollection = New RelationCollection()
			' Aliases the voucher end "CustomerPaymentVoucher_" so that the next relation
			' continues from it.
			relationsToWalk.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			' The empty end alias lets the unaliased bank account field below bind to this join.
			relationsToWalk.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
	
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares the joined bank account with the instance's field at index 2.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
	
	
			' Passes the caller's page number and size along with the joins and filter.
			Dim toReturn As Boolean = Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
			' __LLBLGENPRO_USER_CODE_REGION_START CodeGenerationPostGetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function


	End Class
End Namespace
