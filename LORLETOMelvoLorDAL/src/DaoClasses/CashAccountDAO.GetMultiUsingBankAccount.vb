Imports System
Imports System.Data.SqlTypes

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace DaoClasses
	Partial Public Class CashAccountDAO
		Inherits DaoBase


#Region "GetMulti CashAccountEntity using BankAccountCollection via BankDepositCash"
		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via BankDepositCash </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' The intermediate bank deposit row is aliased "BankDepositCash_" so that the next
			' join can start from this same table instance. Both calls must use the identical
			' alias string, or the second join will not attach to the first.
			relations.Add(CashAccountEntityBase.Relations.BankDepositCashEntityUsingStrCashAccountId, "BankDepositCash_")
			' BankAccount is joined without an alias (String.Empty), which is what lets the
			' unaliased filter field below bind to it. If an alias were set here, the predicate
			' field would need the same alias. JoinHint.None keeps the default inner join, so only
			' cash accounts with at least one bank deposit row linked to a bank account can come
			' back.
			relations.Add(BankDepositCashEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares the bank account field at position 2 with that field's current value on
			' bankAccountInstance. The index is positional, so it depends on the field order of
			' the bank account entity. bankAccountInstance must be a bank account entity; Nothing
			' throws a NullReferenceException here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' This overload takes a prefetch path but no paging. The whole filtered set, capped by
			' maxNumberOfItemsToReturn, is fetched in one call.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via MiscellaneousPayment </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Same two-step join as the bank deposit query, here through miscellaneous payments.
			' This alias must match the start alias given in the next call.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' The end alias stays empty so the unaliased bank account field in the filter refers
			' to this join. The inner join drops cash accounts that have no miscellaneous payment
			' linked to a bank account.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter value is read from bankAccountInstance's field at position 2 when the
			' predicate is built. Later changes to that entity do not affect this query.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' This is the paged variant, so no prefetch path is applied. Pages start at 1:
			' pageNumber 3 with pageSize 20 asks for rows 41 to 60 of the sorted result. Without
			' sortClauses that fix a stable order, rows can repeat or be skipped across pages.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via MiscellaneousPayment </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the miscellaneous payment row. It is shared with the next call, which
			' joins onward from it to the bank account.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' The bank account end is left unaliased to match the unaliased predicate field below.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Positional field 2 of the bank account entity, compared with its current value.
			' Passing Nothing fails on this line.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' This is the prefetch variant of the miscellaneous payment query. Related data named
			' in prefetchPathToUse is loaded for the returned cash accounts; paging is not
			' available in this overload.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via EmployeeReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins cash accounts to employee receipt vouchers under the alias
			' "EmployeeReceiptVoucher_". The next call starts from that alias, so the two strings
			' must stay identical.
			relations.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The voucher-to-bank-account hop uses an inner join with an unaliased bank account,
			' which the filter depends on.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The result is limited to the bank account whose field at position 2 equals this
			' instance's current value.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Paged employee receipt voucher query. Example: pageNumber 1 with pageSize 50 returns
			' at most the first 50 sorted rows.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via EmployeeReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the employee receipt voucher row; it must equal the start alias in the
			' following call.
			relations.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The empty end alias lets the unaliased predicate field bind to this bank account
			' join.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Prefetch variant of the employee receipt voucher query; it has no paging parameters.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via MiscellaneousRevenue </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the miscellaneous revenue row. The following join continues from it to the
			' bank account.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' Inner join to an unaliased bank account, so cash accounts without a linked
			' miscellaneous revenue are excluded.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on the bank account field at position 2, using the current value taken from
			' bankAccountInstance.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Paged miscellaneous revenue query. Give sortClauses a stable order so that
			' consecutive pages do not overlap.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via MiscellaneousRevenue </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the miscellaneous revenue row, shared with the next call.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' The bank account stays unaliased to match the filter field.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Prefetch variant of the miscellaneous revenue query, returning one unpaged result
			' set.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via EmployeePaymentVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins cash accounts to employee payment vouchers under the alias
			' "EmployeePaymentVoucher_". The next call must reuse that exact alias as its start.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' Inner join onward to an unaliased bank account, which the filter below targets.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank account field at position 2 is compared with its current value; a Nothing
			' instance throws here.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Paged employee payment voucher query. Example: pageNumber 2 with pageSize 25 covers
			' rows 26 to 50.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via EmployeePaymentVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the employee payment voucher row, shared with the following join.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The empty end alias keeps the bank account join matching the unaliased predicate
			' field.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Prefetch variant of the employee payment voucher query, with no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via VendorReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins cash accounts to vendor receipt vouchers under the alias
			' "VendorReceiptVoucher_". The next call starts from that alias.
			relations.Add(CashAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			' Inner join to an unaliased bank account; cash accounts with no vendor receipt
			' voucher tied to a bank account are left out.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The bank account field at position 2 supplies both the compared column and the
			' value.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Paged vendor receipt voucher query. Only one page is loaded into collectionToFill
			' per call.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via VendorReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the vendor receipt voucher row, reused as the start alias in the next
			' call.
			relations.Add(CashAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			' The bank account is left unaliased so the filter field resolves against this join.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Prefetch variant of the vendor receipt voucher query; related data follows
			' prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via CustomerReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Joins cash accounts to customer receipt vouchers under the alias
			' "CustomerReceiptVoucher_". The next call must begin from the same alias.
			relations.Add(CashAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' Inner join onward to an unaliased bank account, as the predicate field below
			' expects.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares the bank account field at position 2 with its current value on
			' bankAccountInstance.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Paged customer receipt voucher query. Example: pageNumber 4 with pageSize 10 asks
			' for rows 31 to 40.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a related entity collection specified, using a relation collection to specify to relation to BankAccountCollection via CustomerReceiptVoucher </summary>
		''' <param name="containingTransaction">The transaction the actions of this method should participate in</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This method is used for GetMulti calls inside a transaction, for single transactions, use one of the other overloads.</remarks>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal bankAccountInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fieldsToSelect As IEntityFields 
            fieldsToSelect = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()

			' Alias for the customer receipt voucher row, shared with the following join.
			relations.Add(CashAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' The empty end alias lets the unaliased filter field bind to this bank account join.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
		
			' Prefetch variant of the customer receipt voucher query, returning an unpaged result
			' set.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

#End Region


	End Class
End Namespace
