Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class PaymentTypeDAO
		Inherits DaoBase

		''' <summary>
		''' Paged lookup of payment types linked to one bank account through vendor receipt
		''' vouchers. The joins, the filter and the paging all go into a single GetMulti call, and
		''' the rows found go into collectionToFill.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the bankAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			' A new RelationCollection is built on every call, so the alias strings below cannot
			' clash with those of any other lookup in this class.
			Dim relations As RelationCollection = New RelationCollection()
			' The alias set here as the end of the first join must be exactly the start alias of
			' the next join. If the two strings differ, the second join has no table to start
			' from.
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' String.Empty leaves the bank account side of the join without an alias. The filter
			' field below carries no alias either, so it binds to this table.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value comes from the field at index 2 of bankAccountInstance, so that
			' field must be set before the call. A Nothing instance fails here with a
			' NullReferenceException, before any query runs.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' pageNumber and pageSize are handed to GetMulti unchanged, and sortClauses gives the
			' order the pages are cut from.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the bank account lookup through vendor receipt vouchers. It uses
		''' the same joins and filter as the paged version, takes no page arguments, and loads the
		''' related data named in prefetchPathToUse together with the results.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' Keep this join identical to the one in the paged overload, or the two overloads will
			' return different sets for the same account.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one bank account through vendor payment
		''' vouchers. It follows the same pattern as the receipt voucher lookup, with the alias
		''' "VendorPaymentVoucher_" linking the two joins.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the bankAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' The end alias is String.Empty so that the unaliased field from bankAccountInstance
			' matches the bank account table.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 2 of bankAccountInstance is used here, the same as in the receipt voucher
			' lookups for bank accounts.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the vendor payment voucher lookup for bank accounts. The joins and
		''' filter must stay in step with the paged version above.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one bank deposit through its deposit detail
		''' rows.
		''' </summary>
		Public Function GetMultiUsingBankDepositCollectionViaBankDepositDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankDepositInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the bankDepositInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.BankDepositDetailEntityUsingIntPaymentTypeId, "BankDepositDetail_")
			' The second join starts from "BankDepositDetail_", the alias set on the join above,
			' and ends unaliased at the bank deposit.
			relations.Add(BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId, "BankDepositDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The bank deposit filter reads index 1, unlike index 2 in the bank and cash account
			' lookups. When copying a method, take the index from the overload for the same
			' entity, not from a neighbouring method.
			filter.Add(New FieldCompareValuePredicate(bankDepositInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the bank deposit lookup. It must use the same index 1 field and the
		''' same join chain as the paged version.
		''' </summary>
		Public Function GetMultiUsingBankDepositCollectionViaBankDepositDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankDepositInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.BankDepositDetailEntityUsingIntPaymentTypeId, "BankDepositDetail_")
			relations.Add(BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId, "BankDepositDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(bankDepositInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one cash account through withdrawals.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the cashAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Withdrawals are joined through the relation named for IntWithdrawalTypeId, whereas
			' the voucher, deposit detail and miscellaneous payment paths use IntPaymentTypeId.
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the field at index 2 of cashAccountInstance, the same index
			' used by every cash account lookup in this class.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the withdrawal lookup. Its relation and filter match the paged
		''' version above.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one cash account through vendor payment
		''' vouchers. It shares the "VendorPaymentVoucher_" alias with the bank account variant but
		''' ends the chain at the cash account.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the cashAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' Only the target of this second join differs from the bank account variant. The first
			' join and its alias are the same.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the vendor payment voucher lookup for cash accounts. Its joins and
		''' filter must match the paged version above.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one cash account through vendor receipt
		''' vouchers.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the cashAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' The chain runs from PaymentType to VendorReceiptVoucher_ and then to an unaliased
			' CashAccount. The filter field must come from a cash account entity for it to bind to
			' this table.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Prefetch overload of the vendor receipt voucher lookup for cash accounts. Its joins and
		''' filter match the paged version above.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. 
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of payment types linked to one cash account through miscellaneous payments.
		''' It uses the same two-join pattern, with "MiscellaneousPayment_" as the linking alias.
		''' </summary>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Gets a multi of Entities of type 'PaymentTypeCollection' using the containing Transaction 'containingTransaction'. The resultset is sorted using the ISortExpression 'sortClauses'. The resultset is limited to 'maxNumberOfItemsToReturn'. If a pagesize is specified then only the requested page of that pagesize is returned. Filter is defined through the cashAccountInstance object.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 2 of cashAccountInstance is read here, as in the other cash account lookups. A
			' Nothing instance throws before GetMulti is reached.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


	End Class
End Namespace
