' Builds bank-account queries that reach a payment type or a vendor through one intermediate
' table, so a caller can list the bank accounts used by vouchers, salary details or revenue
' entries of a given payment type. Every method follows the same steps: it chains two joins from
' BankAccount through the intermediate entity to the target, adds one equality predicate taken
' from the passed entity, and hands both to the inherited GetMulti. Payment-type lookups come in
' pairs: one overload passes a page number and page size, the other passes a prefetch path. No
' state is kept between calls, because each call builds its own relation and predicate objects.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace DaoClasses
	Partial Public Class BankAccountDAO
		Inherits DaoBase

		''' <summary>
		''' Fills collectionToFill with bank accounts linked through EmployeePaymentVoucher rows to
		''' the payment type carried by paymentTypeInstance, and returns the Boolean that GetMulti
		''' gives back. This overload pages: pageNumber and pageSize go straight to GetMulti,
		''' together with maxNumberOfItemsToReturn, sortClauses and the optional transaction and
		''' factory.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The first hop joins BankAccount to EmployeePaymentVoucher on the bank-account key
			' and names the voucher side "EmployeePaymentVoucher_". BankAccount gets no alias, so
			' it remains the entity being fetched.
			relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			' The second hop starts from that same alias, so the string must match the one above
			' exactly, or the two hops no longer link in the query. PaymentType is left unaliased
			' (String.Empty) so that the predicate below, built from an unaliased field, applies
			' to it. JoinHint.None leaves the join type as the relation defines it.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			' The two-argument FieldCompareValuePredicate compares the column against the field's
			' current value, so the filter is column = value of the field at index 0 of
			' paymentTypeInstance. For example, if that field holds 3, only accounts with a
			' voucher whose payment type row has 3 in that column are returned. A Nothing instance
			' throws NullReferenceException here, before any query runs.
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' The filter sits on the far end of the join chain, so an account matches as soon as
			' at least one of its EmployeePaymentVoucher rows points at that payment type. The
			' relations and bucket built above are the only filtering passed in.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Runs the same query as the paged overload above, but passes prefetchPathToUse instead of
		''' a page number and page size. This lets GetMulti load related entities along with the
		''' accounts.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' The relation chain and predicate are identical to the paged version, so a change to
			' one overload must be mirrored in the other to keep their results consistent.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paged lookup of bank accounts reached through EmployeeSalaryDetail rows that reference
		''' the given payment type. It is built like the voucher variants, and only the intermediate
		''' entity and its alias differ.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias "EmployeeSalaryDetail_" is reused as the start alias of the next hop, so
			' both strings must be kept in step.
			relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			' The filter value again comes from index 0 of the passed entity's fields, so the
			' caller must pass an entity whose first field matches the PaymentType column used in
			' the join and holds the wanted value.
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the salary-detail lookup above, with the same two joins and the
		''' same index-0 filter.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paged lookup of bank accounts referenced by MiscellaneousRevenue rows that carry the
		''' given payment type.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "MiscellaneousRevenue_" names the revenue side here and is repeated as the start
			' alias on the next line, so the two strings must stay identical.
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			' As in the other lookups, the comparison targets the unaliased PaymentType end of the
			' chain, not the revenue row's own payment-type column.
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the revenue lookup above. The joins and filter match it exactly.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paged lookup through VendorPaymentVoucher. The vendor lookup at the end of the class
		''' uses the same first hop and alias, and differs only in its second hop and in the field
		''' it filters on.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias "VendorPaymentVoucher_" appears here and in the next hop of both this
			' method and the vendor lookup, so renaming it means changing every occurrence.
			relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the vendor-payment-voucher lookup above.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paged lookup of bank accounts reached through EmployeeReceiptVoucher rows that reference
		''' the given payment type.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			' The second hop continues from the "EmployeeReceiptVoucher_" alias to an unaliased
			' PaymentType, which the unaliased predicate field below binds to.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the employee-receipt lookup above.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Paged lookup of bank accounts reached through CustomerReceiptVoucher rows that reference
		''' the given payment type.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			' The start alias must equal the end alias of the first hop,
			' "CustomerReceiptVoucher_", for the joins to chain.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch counterpart of the customer-receipt lookup above, with the same relation chain
		''' and index-0 filter.
		''' </summary>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			bucket.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Paged lookup of bank accounts whose VendorPaymentVoucher rows point at the given vendor.
		''' Unlike the payment-type lookups, it has no prefetch counterpart in this class.
		''' </summary>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			' This second hop goes from the voucher alias to Vendor over the vendor key instead of
			' to PaymentType. Vendor stays unaliased, so the unaliased predicate field binds to
			' it.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim bucket As IPredicateExpression = New PredicateExpression()
			' This filter reads the field at index 1 of vendorInstance, not index 0. The value
			' filtered on is whatever that second field holds, so an entity with a different field
			' order would filter on the wrong column. A Nothing vendorInstance throws before the
			' query is run.
			bucket.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			' Paging, sorting, the item cap and the returned Boolean pass through GetMulti exactly
			' as in the payment-type paged lookups.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, bucket, relations, pageNumber, pageSize)
		End Function
	End Class
End Namespace
