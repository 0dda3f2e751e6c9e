' Fills a caller-supplied collection with currency entities that are linked to one given record
' through an intermediate table: cash accounts via miscellaneous revenue, bank deposit cash or
' customer vouchers, credit memo purposes via customer credit memos, and customers via receipt
' vouchers or debit memos. Each method builds the same three pieces: a two-step join from currency
' to the intermediate entity and on to the target entity, one equality filter taken from a field
' of the passed instance, and a hand-off to the inherited GetMulti. Most methods come in pairs
' that differ only in the last arguments, a page number and page size or a prefetch path, while
' the debit memo variant has only the paging form. No state is kept between calls, and every call
' rebuilds its relations and filter.
Imports System
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

	Partial Public Class CurrencyDAO
		Inherits DaoBase
		
		#Region "For QuerySpecs"				

		''' <summary>
		''' Paging form of the currency lookup through miscellaneous revenue; the result comes
		''' entirely from the GetMulti call at the end, which receives the joins and filter built
		''' here.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			' Joining currency to miscellaneous revenue names the joined entity
			' MiscellaneousRevenue_, so the next relation can refer to that exact joined instance.
			_relations.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' Starting this relation from the same alias chains the cash account join onto the
			' revenue rows joined above; if the two alias strings differed, this join would not
			' attach to the first one. The empty end alias leaves the cash account side unaliased.
			_relations.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' With no explicit value supplied, the predicate compares against the value the field
			' at index 2 of cashAccountInstance currently holds, so that instance must already
			' carry the value to match. Only currencies reached through a matching cash account
			' remain.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' maxNumberOfItemsToReturn, sortClauses, pageNumber and pageSize pass straight
			' through; for example, pageSize 20 with pageNumber 2 asks for the second block of
			' twenty currencies in sort order. The Boolean returned is whatever GetMulti reports.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Same joins and filter as the paging overload above, but a prefetch path replaces the
		''' page arguments, so related entities named in that path can be fetched along with the
		''' currencies.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' The alias string must match the one on the previous line exactly so the cash account
			' join hangs off the same revenue rows.
			_relations.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This GetMulti overload takes the prefetch path instead of paging, so the number of
			' rows is bounded only by maxNumberOfItemsToReturn and the filter.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies that appear on bank deposit cash rows pointing at the given
		''' cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.BankDepositCashEntityUsingStrCurrencyId, "BankDepositCash_")
			' Starting from the BankDepositCash_ alias set on the previous line links the cash
			' account to the deposit rows, not to a separate copy of the table.
			_relations.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' Index 2 of the passed cash account instance is the compared field here too, the same
			' index the revenue and voucher variants use for cash accounts.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the bank deposit cash lookup; joins and filter are identical and
		''' only the last GetMulti argument changes.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.BankDepositCashEntityUsingStrCurrencyId, "BankDepositCash_")
			' Keeping BankDepositCash_ identical in both relations is what chains the two joins
			' into one path.
			_relations.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies used on customer receipt vouchers that reference the given
		''' cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' The second join runs from the aliased receipt voucher rows to cash account, so the
			' filter below constrains which vouchers, and through them which currencies, qualify.
			_relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' The filter value is read from the instance's field at the moment this predicate is
			' built, so changing that field after the call has no effect on this query.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the receipt voucher lookup by cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' The alias matches the one on the previous line; renaming one without the other
			' breaks the link between the joins.
			_relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies used on customer payment vouchers that reference the given
		''' cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			' Chains payment voucher to cash account through the CustomerPaymentVoucher_ alias set
			' on the previous line.
			_relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' Index 2 of the passed cash account entity is the compared field, consistent with the
			' other cash account variants.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the payment voucher lookup by cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			' Same alias chaining as the paging form; the empty end alias leaves cash account
			' unaliased.
			_relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies used on customer credit memos whose credit memo purpose
		''' matches the given instance.
		''' </summary>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal creditMemoPurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CustomerCreditMemo_")
			' The second hop goes from the aliased credit memo rows to credit memo purpose, joined
			' on the purpose id column, not the cash account column the earlier methods use.
			_relations.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' Index 2 of creditMemoPurposeInstance supplies the compared field; the index is tied
			' to that entity's field order, so reordering its fields would change what this filter
			' compares.
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the credit memo purpose lookup.
		''' </summary>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal creditMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CustomerCreditMemo_")
			' The alias on both relations must stay identical for the purpose join to attach to
			' the credit memo rows.
			_relations.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies used on customer receipt vouchers that belong to the given
		''' customer.
		''' </summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' Here the second hop leaves the receipt voucher rows through the customer id column,
			' so the same intermediate table is reached as in the cash account version but
			' filtered on a different target.
			_relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' Unlike the cash account and credit memo purpose variants, the compared field is
			' index 1 of the customer instance.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the receipt voucher lookup by customer.
		''' </summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			_relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			' Index 1 again, matching the paging form, so both overloads filter on the same
			' customer field.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paging lookup of currencies used on customer debit memos that belong to the given
		''' customer; only this paging form is declared.
		''' </summary>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
			Dim _fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			
			Dim _relations As RelationCollection = New RelationCollection
			_relations.Add(CurrencyEntityBase.Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CustomerDebitMemo_")
			' Chains debit memo to customer through the CustomerDebitMemo_ alias set on the
			' previous line, joining on the customer id column.
			_relations.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

			' Passes the debit memo joins, the index 1 customer filter and the page arguments to
			' GetMulti and returns its Boolean unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, _relations, pageNumber, pageSize)
		End Function
		
		#End Region
		
	End Class
	
End Namespace
