Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class CurrencyDAO
		Inherits DaoBase

		''' <summary>Retrieves in an AccountChequeCollection with Entities, which are related by a 1:n relation to a row in a resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method. After that, it will create a set of AccountCheque objects for them. When the call is completed the AccountChequeCollection will be filled.</remarks>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The alias given here names the voucher table in the generated query. The next
			' relation must start from this exact alias, or the second join would not continue
			' from the same voucher rows.
			relations.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' The start alias repeats the one above, so the cheque is reached through the same
			' voucher instance. The end side has no alias, which lets the filter below, whose
			' field carries no alias, bind to this cheque table. No join hint is given, so the
			' join type comes from the relation itself.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The comparison value is the field's current value on the passed entity, so the
			' instance must already hold the value being searched for. Fields(2) is picked by
			' position in that entity's field list; if the entity's fields were reordered, a
			' different column would be compared without any error.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' The result is whatever lands in collectionToFill; the Boolean is passed back
			' unchanged from the base GetMulti. With a transaction supplied, the read runs inside
			' it. The prefetch path loads related entities for the returned currencies in extra
			' queries.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This uses the same two-step join as the cheque lookup, but goes through
			' MiscellaneousRevenue to the bank. The alias here and the start alias on the next
			' line must stay identical.
			relations.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' The bank end is left without an alias so the filter field, which has none, refers to
			' this table.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank lookups compare Fields(3), while cheque and bank account lookups compare
			' Fields(2). Each index is positional within its own entity, so they are not
			' interchangeable.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This overload takes paging arguments instead of a prefetch path and passes them
			' straight to GetMulti, so related data is not preloaded here.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This must match the paged overload above, so that both overloads return the same set
			' of currencies.
			relations.Add(CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter is the same as in the paged overload; keep the two in step.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The prefetch path is applied to this filtered set, so the related data covers only
			' the currencies that match.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The join goes through CustomerReceiptVoucher; the alias must equal the start alias
			' on the next line.
			relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This uses the same bank field position as the other bank lookups.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The paging arguments are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This mirrors the paged CustomerReceiptVoucher overload; a change to one needs the
			' same change in the other.
			relations.Add(CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This is the prefetching counterpart of the paged call above.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The join goes through ReceiptVoucher, reusing its alias for the second relation
			' below.
			relations.Add(CurrencyEntityBase.Relations.ReceiptVoucherEntityUsingStrCurrencyId, "ReceiptVoucher_")
			relations.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank filter by position, as in the other bank lookups.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The paging arguments are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This mirrors the paged ReceiptVoucher overload above.
			relations.Add(CurrencyEntityBase.Relations.ReceiptVoucherEntityUsingStrCurrencyId, "ReceiptVoucher_")
			relations.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This is the prefetching counterpart of the paged call above.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The join goes through EmployeeReceiptVoucher. The bank-account lookups further down
			' use the same first relation and alias but leave it for a different table.
			relations.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank filter by position, as in the other bank lookups.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The paging arguments are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This mirrors the paged EmployeeReceiptVoucher bank overload above.
			relations.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This is the prefetching counterpart of the paged call above.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The join goes through PaymentVoucher; the alias must equal the start alias on the
			' next line.
			relations.Add(CurrencyEntityBase.Relations.PaymentVoucherEntityUsingStrCurrencyId, "PaymentVoucher_")
			relations.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank filter by position, as in the other bank lookups.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The paging arguments are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' This mirrors the paged PaymentVoucher overload above.
			relations.Add(CurrencyEntityBase.Relations.PaymentVoucherEntityUsingStrCurrencyId, "PaymentVoucher_")
			relations.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' This is the prefetching counterpart of the paged call above.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			' The first hop is the same as in the EmployeeReceiptVoucher bank lookups; only the
			' second relation differs.
			relations.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' Here the voucher joins to the bank account instead of the bank, again with an
			' unaliased end so the filter binds to it.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The bank account is filtered on Fields(2), not the bank's Fields(3); each index
			' follows its own entity's field order.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' The paging arguments are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in a collection an resultset of Currency objects, which are related to the entity passed using a 1:1 relation.</summary>
		''' <remarks>Gets the resultset from the datasource using the relations specified in this method.</remarks>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' This mirrors the paged bank-account overload above; keep the join and alias
			' identical in both.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter is the same as in the paged bank-account overload.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetching counterpart of the paged call above.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

	End Class
End Namespace
