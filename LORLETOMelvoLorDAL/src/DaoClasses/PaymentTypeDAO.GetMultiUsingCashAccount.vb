Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.EntityInterfaces
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>General DAO class for the PaymentTypeEntity. All methods which don't require entity type specific coding in the called procedures for the PaymentTypeEntity are defined in this class.</summary>
	Partial Public Class PaymentTypeDAO
		Inherits DaoBase

#Region "Public CollectionViaJoin retrieval methods"

		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' The intermediate table is joined under the alias "MiscellaneousPayment_", and the
			' next relation names that same string as its start side. If the two strings differ,
			' the second join no longer attaches to this instance of the miscellaneous payment
			' table.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' This relation must come after the one above, because it starts from the alias that
			' line creates. The cash account end keeps no alias (String.Empty), which lets the
			' unaliased cash account field in the filter below point at this joined table.
			' JoinHint.None keeps the relation's default join, so payment types with no
			' miscellaneous payment row for the account are left out.
			relationsToExecute.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			' PredicateExpression.Add combines with AND, so any condition added here narrows the
			' result further. As written, the cash account match is the only condition.
			Dim filter as IPredicateExpression = new PredicateExpression()
			' The predicate is built without an explicit value, so it compares against the current
			' value of the field at index 2 of cashAccountInstance. That field must hold the value
			' to match before this call. A null cashAccountInstance raises a
			' NullReferenceException here, before any query runs. The field carries no object
			' alias, matching the unaliased cash account side of the join.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload hands the prefetch path through and does no paging. The rows land in
			' collectionToFill, and the Boolean is whatever GetMulti reports.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' This is the same two-step join as the miscellaneous payment lookup, but it goes
			' through MiscellaneousRevenue. The alias "MiscellaneousRevenue_" here and on the next
			' line must stay identical.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			' This relation has to follow the one above, since it starts from that alias. The cash
			' account side stays unaliased so the filter field matches it.
			relationsToExecute.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The current value of field 2 on cashAccountInstance is the comparison value. A null
			' instance fails here with a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' In this paged variant, pageNumber and pageSize go straight to GetMulti and no
			' prefetch path is supplied. Related entities are therefore not eager-loaded by this
			' call.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' The join runs through MiscellaneousRevenue under the alias "MiscellaneousRevenue_",
			' which the next relation reuses as its start side.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			' This relation must stay second in the collection. The empty end alias keeps cash
			' account unaliased for the filter below.
			relationsToExecute.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The cash account instance must be non-null and must already carry the value to match
			' in field 2.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload takes a prefetch path for eager loading and returns the whole filtered
			' set, with no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' Payment types are reached through EmployeeSalaryDetail, joined under the alias
			' "EmployeeSalaryDetail_". The next relation depends on that exact string.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			' This relation starts from the salary detail alias added just above, so the two lines
			' cannot swap. The unaliased cash account end is the table the filter field refers to.
			relationsToExecute.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The comparison uses the current value of field 2 of the given cash account entity.
			' Passing null fails here with a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' In this paged form there is no prefetch path, and the page arguments go to GetMulti
			' unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' This uses the same join shape as the other lookups, this time through
			' EmployeeSalaryDetail with the alias "EmployeeSalaryDetail_".
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			' This relation must follow the one above because its start alias is defined there.
			' JoinHint.None leaves the relation's default join, so only payment types with a
			' salary detail row for the account are returned.
			relationsToExecute.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The filter value is read from field 2 of cashAccountInstance when the predicate is
			' built.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the eager-loading form; the prefetch path is passed through and no paging
			' applies.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' EmployeeReceiptVoucher is the intermediate table, aliased "EmployeeReceiptVoucher_".
			' The start alias of the next relation must match it.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			' This relation is ordered after its start alias is introduced. Keeping the cash
			' account side unaliased ties it to the filter field below.
			relationsToExecute.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' cashAccountInstance must be non-null, and field 2 must hold the value that receipt
			' vouchers are matched on.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the paged retrieval; it passes no prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' The join runs through EmployeeReceiptVoucher under the alias
			' "EmployeeReceiptVoucher_". It is reused as the start alias on the next line.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			' This must come second, since it continues from the receipt voucher alias. The cash
			' account end has no alias, matching the filter field.
			relationsToExecute.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The current value of field 2 on the cash account entity is the match value. A null
			' entity fails here with a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload eager-loads through the prefetch path and returns every matching row
			' up to maxNumberOfItemsToReturn.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' Payment types are linked to the account through EmployeePaymentVoucher, joined as
			' "EmployeePaymentVoucher_". The following relation starts from that alias.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			' This relation's start alias must equal the one above, and it must be added after it.
			' The empty end alias leaves cash account unaliased for the filter.
			relationsToExecute.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The comparison value comes from field 2 of cashAccountInstance as it stands at this
			' point.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' In the paged retrieval, pageNumber and pageSize pass through and no prefetch path is
			' given.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' This is the same join shape through EmployeePaymentVoucher, with the alias
			' "EmployeePaymentVoucher_" shared with the next line.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			' This relation continues from the payment voucher alias, so it stays second.
			' JoinHint.None keeps the default join, so payment types without a voucher for the
			' account drop out.
			relationsToExecute.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' A null cashAccountInstance raises a NullReferenceException here. Otherwise field 2's
			' current value is compared for equality.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the eager-loading retrieval, with the prefetch path passed straight to
			' GetMulti.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' CustomerReceiptVoucher is the intermediate table, aliased "CustomerReceiptVoucher_".
			' The next relation relies on that exact alias.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			' This relation must follow the one above, since it starts from that alias. The
			' unaliased cash account end is what the filter field addresses.
			relationsToExecute.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The filter value is field 2's current value on the supplied cash account entity.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the paged form and takes no prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' The join runs through CustomerReceiptVoucher under the alias
			' "CustomerReceiptVoucher_", which the next relation takes as its start side.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			' This relation is ordered after the alias it starts from. The cash account side stays
			' without an alias so the filter applies to it.
			relationsToExecute.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' cashAccountInstance must be non-null and must already hold the match value in field
			' 2.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the eager-loading form; the prefetch path is passed on and no paging
			' applies.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' Payment types are reached through CustomerPaymentVoucher, joined as
			' "CustomerPaymentVoucher_". The next line must repeat that alias as its start.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			' This relation continues from the customer payment voucher alias, so it has to be
			' added second. JoinHint.None keeps the default join, so payment types with no voucher
			' for the account are not returned.
			relationsToExecute.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' The comparison uses the current value of field 2 of cashAccountInstance. A null
			' instance fails here with a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the paged retrieval; page arguments pass through unchanged and there is no
			' prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in the calling PaymentTypeCollection object of type PaymentTypeCollection a set of entities of type PaymentTypeEntity, using relations between tables in the framework.
		''' 	The entity is related to the following other entities: CashAccountEntity. These can be used as extra filters or as prefetch paths. Using relations between tables
		''' 	allows to retrieve entities based on criteria</summary>
		''' <param name="containingTransaction">If the call has to be part of a transaction this parameter will contain the Transaction context object</param>
		''' <param name="collectionToFill">Collection object of type PaymentTypeCollection to be filled</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Pass string.Empty or null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use to produce entity objects to load the resultset into.</param>
		''' <param name="cashAccountInstance">An entity instance of type 'cashAccount' which will be used as filter values to filter the related entities to retrieve.</param>
		''' <param name="prefetchPathToUse">Prefetch Path to use, to specify eager loading. Use the static Prefetch Path generator class.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance as IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToSelect as IEntityFields
			fieldsToSelect= EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relationsToExecute as RelationCollection = new RelationCollection()
			' This is the same join shape through CustomerPaymentVoucher, with the alias
			' "CustomerPaymentVoucher_" shared with the next relation.
			relationsToExecute.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			' This relation must stay after the one that defines its start alias. The empty end
			' alias keeps cash account unaliased for the filter field.
			relationsToExecute.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Field 2 of the given cash account entity supplies the value that customer payment
			' vouchers are matched on.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This is the eager-loading retrieval; the prefetch path is handed to GetMulti
			' together with the filter and relations.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToExecute, prefetchPathToUse)
		End Function


#End Region
	End Class
End Namespace
