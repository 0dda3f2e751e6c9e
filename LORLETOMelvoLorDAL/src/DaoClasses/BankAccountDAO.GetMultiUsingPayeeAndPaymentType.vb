' Loads bank account entities that reach a given related record through an intermediate table,
' such as employee salary details, miscellaneous payments, withdrawals, customer payment vouchers
' or vendor receipt vouchers. Every method builds the same shape of query: a two-step relation
' chain from bank account to the intermediate entity and on to the target entity, plus an equality
' filter on one field of the supplied target instance. Running the query and filling the caller's
' collection is handed to the inherited GetMulti, whose Boolean result is passed straight back.
' Methods come in pairs that differ only in whether the final call gets a page number and size or
' a prefetch path.
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace DaoClasses
    Partial Public Class BankAccountDAO
		Inherits DaoBase

		 
		''' <summary>
		''' Finds bank accounts referenced by employee salary detail rows that belong to the given
		''' employee salary; the caller's collection is filled rather than a new one returned, and
		''' the transaction, limit, sort and factory are forwarded untouched.
		''' </summary>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			' The intermediate entity gets the alias "EmployeeSalaryDetail_" so the second
			' relation can start from that same aliased table instead of joining a second copy of
			' it.
			relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			' The start alias repeats the one given above, which chains the joins; the end side is
			' left unaliased with String.Empty, so the filter below, built without an alias, binds
			' to the employee salary table reached here.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter field is chosen by position, not by name, so it depends on the field
			' order of the employee salary entity; its value is the one held in the passed
			' instance, and a Nothing instance fails here with a NullReferenceException before any
			' query runs.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(1), ComparisonOperator.Equal))
			' This overload passes a prefetch path, so related entities named in it can be loaded
			' together with the bank accounts in the same call.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Paged form of the payee lookup through miscellaneous payments: bank accounts used by
		''' miscellaneous payment rows whose payee matches the given instance.
		''' </summary>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			' Same alias pattern as the salary lookup, with "MiscellaneousPayment_" naming the
			' intermediate table both as the join target here and as the start of the next join.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Payee lookups read position 2 of the instance's fields, unlike the payment type
			' lookups, which read position 0; reordering the payee entity's fields would silently
			' change what is compared.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))
			' pageNumber and pageSize go to the paging overload of GetMulti, so one page of
			' results is loaded instead of the whole set; for example page 2 with size 20 asks for
			' the second block of 20 matching bank accounts under the given sort.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Same query as the paged form above, but the last argument is a prefetch path, so each
		''' call gets either paging or prefetching, never both.
		''' </summary>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))
			' The relations and filter here must stay in step with the paged version; the two
			' differ only in this final call.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Bank accounts used by withdrawal rows whose payee matches the given instance, loaded one
		''' page at a time.
		''' </summary>
		Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			' Withdrawal is the intermediate table here, aliased "Withdrawal_" so the payee join
			' continues from it.
			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Again position 2 of the payee fields supplies the compared value, matching the
			' miscellaneous payment lookups.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch variant of the withdrawal payee lookup; the join chain and filter repeat the
		''' paged version exactly.
		''' </summary>
		Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Bank accounts referenced by customer payment vouchers of the given payment type, paged.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
			' The voucher side joins to payment type through its payment type id relation; as
			' elsewhere, the end alias is empty so the unaliased filter field refers to the
			' payment type table.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Payment type lookups compare position 0 of the instance's fields; for instance, if
			' that field holds 3, only bank accounts with at least one voucher joined to a payment
			' type whose field 0 is 3 are returned.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch variant of the customer payment voucher lookup, built the same way as the paged
		''' one.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Bank accounts used by withdrawals of the given payment type, paged.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			' Unlike the voucher and miscellaneous payment lookups, withdrawals reach payment type
			' through the relation keyed on the withdrawal type id, so that column decides which
			' payment type a withdrawal matches.
			relations.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch variant of the withdrawal payment type lookup; its relations must stay
		''' identical to the paged version.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Bank accounts referenced by vendor receipt vouchers of the given payment type, paged.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			' Vendor receipt vouchers link to payment type by their payment type id, the same way
			' customer payment vouchers do.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch variant of the vendor receipt voucher lookup, with the same joins and filter.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>
		''' Bank accounts used by miscellaneous payments of the given payment type, paged; it shares
		''' its first join with the payee lookups above but ends at payment type.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			' Only this second relation differs from the payee version, so the alias
			' "MiscellaneousPayment_" must match the one on the first relation for the chain to
			' hold.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch variant of the miscellaneous payment lookup by payment type.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsBAE As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()


			relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' Whatever GetMulti returns becomes the method's result; nothing further is done with
			' the filled collection here.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

	End Class
End Namespace
