Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class CashAccountDAO
		Inherits DaoBase

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeInstance">The EmployeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins each cash account to the CustomerSale rows that point to it through
			' StrCashAccountId. A cash account with no such sale is left out of the result.
			relationsToWalk.Add(CashAccountEntityBase.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			' The start alias must match the alias given to CustomerSale on the line above, so
			' this join continues from that same CustomerSale row. The empty end alias leaves
			' Employee unaliased, and the unaliased filter field below depends on that.
			relationsToWalk.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The predicate has no value of its own. It compares against the current StrEmployeeId
			' held in employeeInstance, so the instance must not be Nothing and must already hold
			' the id of the employee to match.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' When maxNumberOfItemsToReturn is 0, every matching cash account is returned. The
			' prefetch path then loads the requested related entities for the rows placed in
			' collectionToFill.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeInstance">The EmployeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerServiceSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Only cash accounts referenced by at least one CustomerServiceSale through
			' StrCashAccountId can reach the employee filter.
			relationsToWalk.Add(CashAccountEntityBase.Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CustomerServiceSale_")
			' The start alias must match the alias given to CustomerServiceSale on the line above,
			' so both joins use the same service sale row. Employee stays unaliased so the filter
			' field can bind to it.
			relationsToWalk.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares against the current StrEmployeeId of employeeInstance, so that id must be
			' set before the call. The employee is matched only through the sale's
			' StrSalesEmployeeId.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' Returns one page of the matches. With pageSize 20 and pageNumber 3, the result holds
			' matching rows 41 to 60 in the order given by sortClauses. Without sortClauses, the
			' same page may differ between calls.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeInstance">The EmployeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerServiceSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to the service sales that reference them through
			' StrCashAccountId. Accounts without service sales drop out.
			relationsToWalk.Add(CashAccountEntityBase.Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CustomerServiceSale_")
			' The start alias must match the CustomerServiceSale alias on the line above.
			' Otherwise this join would start from a second, unrelated copy of the service sale
			' table.
			relationsToWalk.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Uses the StrEmployeeId value already present in employeeInstance. A Nothing instance
			' fails here, before any query is sent.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' Same query as the paged overload, but without a page window. Related entities come
			' from prefetchPathToUse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeInstance">The EmployeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to CustomerAssetSale rows through StrCashAccountId, so only
			' accounts used by an asset sale can match.
			relationsToWalk.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			' The start alias must match the CustomerAssetSale alias on the line above. The empty
			' end alias keeps Employee unaliased, matching the filter field below.
			relationsToWalk.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The employee is reached only through the asset sale's StrSalesEmployeeId. The
			' comparison value is the StrEmployeeId currently held by employeeInstance.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' Paged fetch. With pageSize 25 and pageNumber 2, rows 26 to 50 of the sorted matches
			' are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeInstance">The EmployeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Cash accounts with no asset sale that references them are excluded by this join.
			relationsToWalk.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			' This must reuse the CustomerAssetSale alias from the line above, so both joins refer
			' to the same asset sale row.
			relationsToWalk.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' employeeInstance must be non-Nothing and must carry the employee id, because that
			' field supplies the compared value.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' Unpaged form of the asset sale query. It also loads the relations named in
			' prefetchPathToUse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeePurposeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeePurposeInstance">The EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to the payment vouchers that reference them through
			' StrCashAccountId. Accounts used by no payment voucher drop out.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The start alias must match the EmployeePaymentVoucher alias on the line above.
			' EmployeePurpose is left unaliased so the purpose id filter binds to it.
			relationsToWalk.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches on the voucher's StrEmployeePurposeId against the id currently held in
			' employeePurposeInstance, which must be set before the call.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			' Paged fetch. With pageSize 10 and pageNumber 1, only the first ten sorted matches
			' are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeePurposeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeePurposeInstance">The EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Only cash accounts referenced by an EmployeePaymentVoucher can match.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The start alias must match the EmployeePaymentVoucher alias on the line above, so
			' the purpose is looked up on the same voucher row.
			relationsToWalk.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value is the StrEmployeePurposeId held by employeePurposeInstance. A
			' Nothing instance fails before the query runs.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			' Unpaged form. Related entities are loaded as described by prefetchPathToUse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeePurposeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeePurposeInstance">The EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to receipt vouchers through StrCashAccountId, so accounts with
			' no receipt voucher are excluded.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The start alias must match the EmployeeReceiptVoucher alias on the line above. An
			' empty end alias keeps EmployeePurpose unaliased for the filter.
			relationsToWalk.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The purpose is matched only through the receipt voucher's StrEmployeePurposeId,
			' using the id already present in employeePurposeInstance.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			' Paged fetch. pageNumber and pageSize select one window of the sorted matches.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeePurposeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeePurposeInstance">The EmployeePurposeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Cash accounts referenced by no receipt voucher drop out here.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' This must reuse the EmployeeReceiptVoucher alias from the line above. Otherwise the
			' purpose join would start from a separate voucher table.
			relationsToWalk.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' employeePurposeInstance must be non-Nothing and must hold the purpose id to compare.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))
			' Unpaged form. prefetchPathToUse decides which related data is loaded with the
			' result.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeSalaryEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeSalaryInstance">The EmployeeSalaryEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to salary detail rows through StrCashAccountId. Accounts with no
			' salary detail are excluded.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' The start alias must match the EmployeeSalaryDetail alias on the line above, so the
			' salary is read from the same detail row. EmployeeSalary stays unaliased for the
			' filter.
			relationsToWalk.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches the detail's StrEmployeeSalaryId against the id currently held in
			' employeeSalaryInstance, which must be set before the call.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))
			' Paged fetch. With pageSize 50 and pageNumber 2, rows 51 to 100 of the sorted matches
			' are returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in EmployeeSalaryEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="employeeSalaryInstance">The EmployeeSalaryEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Only cash accounts named on at least one salary detail can match.
			relationsToWalk.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' This must reuse the EmployeeSalaryDetail alias from the line above. Otherwise the
			' salary would be joined to a different detail row.
			relationsToWalk.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value comes from employeeSalaryInstance, so a Nothing instance fails
			' before the query runs.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))
			' Unpaged form of the salary detail query, with related data loaded through
			' prefetchPathToUse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in PayeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="payeeInstance">The PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Joins cash accounts to miscellaneous payments through StrCashAccountId. Accounts
			' used by no such payment drop out.
			relationsToWalk.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' The start alias must match the MiscellaneousPayment alias on the line above. An
			' empty end alias leaves Payee unaliased, matching the payee id filter.
			relationsToWalk.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The payee is matched only through the payment's StrPayeeId, using the id currently
			' held in payeeInstance.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			' Paged fetch. pageNumber and pageSize pick one window of the sorted matches.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CashAccountCollection object all CashAccountEntity objects, using the relations specified by the parameter, which are related to the passed in PayeeEntity through the m:n relation(s)</summary>
		''' <param name="containingTransaction">The transaction object to use for all database actions.</param>
		''' <param name="collectionToFill">IEntityCollection object to fill with the entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all items which comply to the other parameters specified will be returned.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use in the GetMulti query.</param>
		''' <param name="payeeInstance">The PayeeEntity instance to be used as a filter in the m:n relation</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query. Specifies which related entities or collections have to be fetched as well.</param>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'get the fields of the targetentity
			Dim fieldsOfTargetEntity As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			'Create a bucket with the relations, so the dynamic query builder knows how to join
			Dim relationsToWalk As New RelationCollection()
			' Cash accounts that no miscellaneous payment references are excluded here.
			relationsToWalk.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' This must reuse the MiscellaneousPayment alias from the line above, so the payee
			' comes from the same payment row.
			relationsToWalk.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			'Do the sort by filter manually
			Dim filter As IPredicateExpression = New PredicateExpression()
			' payeeInstance must be non-Nothing and must already carry the payee id, because that
			' field supplies the compared value.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))
			' Unpaged form. prefetchPathToUse names the related entities loaded with the result.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)
		End Function

	End Class
End Namespace
