Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	Partial Public Class PaymentTypeDAO 
		Inherits DaoBase

#Region "Class Member Declarations"
#End Region

#Region " Custom Methods "


		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in EmployeePurposeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns the payment types used on employee payment vouchers for the given purpose,
			' one page at a time. The join runs from PaymentType through EmployeePaymentVoucher to
			' EmployeePurpose. The prefetch overload below builds the same join and filter, so any
			' change here must be made there too.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The second argument gives the link entity, which is the end of this relation, the
			' alias "EmployeePaymentVoucher_". PaymentType itself stays unaliased. The next
			' relation starts from this exact alias, so renaming it here alone breaks the join.
			relations.Add(PaymentTypeEntity.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			' This relation must be added after the one above, because it starts from the alias
			' that one declares. The end alias is String.Empty, so EmployeePurpose stays unaliased
			' and the unaliased filter field below binds to it. JoinHint.None keeps the default
			' inner join, so payment types with no voucher for this purpose are left out.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' No compare value is passed, so the predicate uses the value held in the instance's
			' own StrEmployeePurposeId field. The instance must not be Nothing and must already
			' carry its key. For example, a purpose whose id is "P1" yields only payment types
			' that appear on vouchers for "P1".
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			' Paging, the row limit, the sort, the filter and the relations all go to the base
			' GetMulti in a single call. The success flag comes back from that call unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in EmployeePurposeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same join and filter as the paged overload above, but related entities are loaded
			' through the prefetch path and no paging is applied. Keep the two in step.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The alias must match the start alias of the next relation exactly.
			relations.Add(PaymentTypeEntity.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The purpose instance must be non-Nothing and hold its key, since the predicate takes
			' its value from the instance's field.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in EmployeeSalaryEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on salary detail rows of the given salary. The join runs
			' from PaymentType through EmployeeSalaryDetail to EmployeeSalary. The prefetch
			' overload below builds the same join and filter.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "EmployeeSalaryDetail_" names the link entity, and the next relation must start from
			' this same alias.
			relations.Add(PaymentTypeEntity.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			' The empty end alias leaves EmployeeSalary unaliased so the filter field binds to it.
			' The inner join drops payment types with no detail row for this salary.
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The compare value is read from the salary instance's StrEmployeeSalaryId field, so
			' the instance must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in EmployeeSalaryEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same salary-detail join and filter as the paged overload above, fetched with a
			' prefetch path instead of paging.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The alias must match the start alias used in the next relation.
			relations.Add(PaymentTypeEntity.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in PayeeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="payeeInstance">PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on miscellaneous payments made to the given payee. The
			' join runs from PaymentType through MiscellaneousPayment to Payee.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "MiscellaneousPayment_" must match the start alias of the next relation exactly.
			relations.Add(PaymentTypeEntity.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' Payee stays unaliased through the empty end alias, and the inner join drops payment
			' types with no miscellaneous payment for this payee.
			relations.Add(MiscellaneousPaymentEntity.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The value comes from the payee instance's StrPayeeId field. The withdrawal lookups
			' below filter on this same field through a different link table.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in PayeeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="payeeInstance">PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same miscellaneous-payment join and filter as the paged overload above, fetched with
			' a prefetch path.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			relations.Add(PaymentTypeEntity.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntity.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The payee instance must be non-Nothing, because its StrPayeeId field supplies the
			' compare value.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in PayeeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="payeeInstance">PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on withdrawals for the given payee. On Withdrawal the key
			' pointing to PaymentType is IntWithdrawalTypeId, not the IntPaymentTypeId used by the
			' other link tables.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "Withdrawal_" names the link entity, and the next relation must start from this
			' alias.
			relations.Add(PaymentTypeEntity.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			' The empty end alias keeps Payee unaliased for the filter, and the inner join drops
			' payment types with no withdrawal for this payee.
			relations.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' A payee id such as "X" matches only withdrawal rows carrying "X". A payment type can
			' match here and not in the miscellaneous-payment lookup, because the two use separate
			' link tables.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in PayeeEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="payeeInstance">PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same withdrawal join and filter as the paged overload above, fetched with a prefetch
			' path.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The join key here is IntWithdrawalTypeId, which matches the paged overload.
			relations.Add(PaymentTypeEntity.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			relations.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in POSEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="posInstance">POSEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingPosCollectionViaPospaymentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal posInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on payment detail rows of the given point-of-sale record.
			' On PospaymentDetail the key pointing to PaymentType is IntPaymentMethodId.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "PospaymentDetail_" names the link entity, and the next relation must start from
			' this alias.
			relations.Add(PaymentTypeEntity.Relations.PospaymentDetailEntityUsingIntPaymentMethodId, "PospaymentDetail_")
			' The relation is named with StrPosid while the filter field below is StrPOSId. Both
			' names are used as they stand, and the empty end alias keeps the POS entity unaliased
			' so that field binds to it.
			relations.Add(PospaymentDetailEntity.Relations.PosEntityUsingStrPosid, "PospaymentDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The compare value is read from the POS instance's StrPOSId field, so the instance
			' must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(posInstance.Fields(POSFieldIndex.StrPOSId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in POSEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="posInstance">POSEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingPosCollectionViaPospaymentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal posInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same point-of-sale join and filter as the paged overload above, fetched with a
			' prefetch path.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The join key here is IntPaymentMethodId, which matches the paged overload.
			relations.Add(PaymentTypeEntity.Relations.PospaymentDetailEntityUsingIntPaymentMethodId, "PospaymentDetail_")
			relations.Add(PospaymentDetailEntity.Relations.PosEntityUsingStrPosid, "PospaymentDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(posInstance.Fields(POSFieldIndex.StrPOSId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in VendorEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="vendorInstance">VendorEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on vendor payment vouchers for the given vendor. The join
			' runs from PaymentType through VendorPaymentVoucher to Vendor. The prefetch overload
			' below builds the same join.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "VendorPaymentVoucher_" must match the start alias of the next relation exactly.
			relations.Add(PaymentTypeEntity.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' The empty end alias keeps Vendor unaliased for the filter, and the inner join drops
			' payment types with no payment voucher for this vendor.
			relations.Add(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The value comes from the vendor instance's StrVendorId field. The receipt-voucher
			' lookup below filters on the same field through a different link table.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(VendorFieldIndex.StrVendorId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in VendorEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="vendorInstance">VendorEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Pass in Nothing if you don't want to use prefetch for this call.</param>
		Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same payment-voucher join and filter as the paged overload above, fetched with a
			' prefetch path.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' The alias must match the start alias used in the next relation.
			relations.Add(PaymentTypeEntity.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(VendorFieldIndex.StrVendorId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)		
		End Function

		''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related via a relation of type 'm:n' with the passed in VendorEntity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="containingTransaction">The transaction the fetch has to run in and to join with the passed in containing transaction.</param>
		''' <param name="collectionToFill">Collection where the resultset entities are put into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to a value smaller than 1 the SQL TOP clause is omitted from the query.</param>
		''' <param name="sortClauses">A anchored element of the ordered list  of SortClauses which will be used for sorting the elements which are returned. Pass a null value if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of the elements which should be returned in the collection. Pass Nothing if not used.</param>
		''' <param name="vendorInstance">VendorEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Returns payment types used on vendor receipt vouchers, not payment vouchers. A
			' payment type used on both kinds is returned by both lookups.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As New RelationCollection
			' "VendorReceiptVoucher_" names the link entity, and the next relation must start from
			' this alias.
			relations.Add(PaymentTypeEntity.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' The empty end alias keeps Vendor unaliased so the StrVendorId filter binds to it.
			' The inner join drops payment types with no receipt voucher for this vendor.
			relations.Add(VendorReceiptVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The vendor instance must not be Nothing, because its StrVendorId field supplies the
			' compare value.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(VendorFieldIndex.StrVendorId), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)		
		End Function

#End Region
	End Class
End Namespace
