Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace DaoClasses

	Partial Public Class CashAccountDAO
		Inherits DaoBase


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerSale(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' The query starts at CashAccount and joins to its sales by cash account id. A cash
			' account with several sales for the same customer yields one joined row per sale, so
			' the same cash account can come back more than once.
			relations.Add(CashAccountEntity.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			' The start alias must equal the "CustomerSale_" alias above, so this join hangs off
			' that same sale table. The end alias is left empty so the Customer table stays
			' unaliased, and the filter below, whose field carries no alias, binds to it.
			relations.Add(CustomerSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' Only the instance's StrCustomerId value is used, compared for equality. The instance
			' must carry the id to look for, and its other fields play no part.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			' The relations must be passed along with the filter. Without them the predicate would
			' name a Customer table that the query never joins. Page number and size pass through
			' unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerSale(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			' The alias must match "CustomerSale_" above. An empty end alias keeps Customer
			' unaliased for the filter.
			relations.Add(CustomerSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' The filter holds the customer's id value, so the prefetched related records hang off
			' only the cash accounts that match it.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			' This overload uses the same join and filter as the paged one, so both select the
			' same cash accounts. Keep the two in step when changing either. With no page
			' arguments, maxNumberOfItemsToReturn is the only bound on the rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' This joins CashAccount to receipt vouchers by cash account id. Each voucher for the
			' same customer adds another row for the same cash account.
			relations.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' The start alias must repeat "CustomerReceiptVoucher_" exactly, or this join would
			' not attach to the voucher table joined above. The empty end alias lets the unaliased
			' filter field target Customer.
			relations.Add(CustomerReceiptVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' The match is on the customer id only. The instance need not be loaded beyond that
			' field.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			' The paged fetch gets the same relations as the filter, since the filter refers to
			' the joined Customer table.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' The alias must match "CustomerReceiptVoucher_" above, and the Customer end stays
			' unaliased for the filter.
			relations.Add(CustomerReceiptVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			' This uses the same join and filter as the paged overload, so the two stay
			' interchangeable apart from paging and prefetching.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerServiceSale(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' This joins CashAccount to service sales by cash account id, which is a separate
			' table from the plain sales path. A customer linked only through goods sales does not
			' match here.
			relations.Add(CashAccountEntity.Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CustomerServiceSale_")
			' The start alias repeats "CustomerServiceSale_" so this hop continues from that
			' table. The empty end alias keeps Customer unaliased for the filter.
			relations.Add(CustomerServiceSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' Only StrCustomerId of the given instance is read, and it is compared for equality.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Customers related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="customerInstance">CustomerEntity instance to which the retrieved CustomerEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerServiceSale(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CustomerServiceSale_")
			' The alias must match "CustomerServiceSale_" above, or the join chain breaks.
			relations.Add(CustomerServiceSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))
			' This uses the same join and filter as the paged overload. Keep the two in step.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' Salary details are joined by cash account id. An employee with several salary lines
			' on one cash account yields several rows for that account.
			relations.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' The start alias must repeat "EmployeeSalaryDetail_". The empty end alias keeps
			' Employee unaliased so the filter field binds to it.
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' The match is on StrEmployeeId alone, read from the given instance.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' The relations travel with the filter because the filter names the joined Employee
			' table.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' The alias must match "EmployeeSalaryDetail_" above, and Employee stays unaliased.
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' This uses the same join and filter as the paged overload, so the cash accounts
			' chosen are the same.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' Employee receipt vouchers are a separate table from customer receipt vouchers, so
			' only employee-side vouchers link the cash account here.
			relations.Add(CashAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The start alias must repeat "EmployeeReceiptVoucher_". The empty end alias leaves
			' Employee unaliased for the filter.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' Only the employee id value of the instance is compared.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The alias must match "EmployeeReceiptVoucher_" above.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' This uses the same join and filter as the paged overload. Change both together.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' Payment vouchers are joined by cash account id. Each voucher for the same employee
			' adds a row for that cash account.
			relations.Add(CashAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The start alias must repeat "EmployeePaymentVoucher_". The empty end alias keeps
			' Employee unaliased for the filter.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' Only the employee id is used, with an equality comparison.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use (describes which related elements to prefetch as well)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>No paging is applied on the returned resultset</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The alias must match "EmployeePaymentVoucher_" above.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' This uses the same join and filter as the paged overload. Keep them in step.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in a bottom-to-top way all Employees related to the passed in entity instance into the passed in collection using a relation.</summary>
		''' <param name="containingTransaction">The transaction the update operation has to take part in.</param>
		''' <param name="collectionToFill">Collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Optional sort expression, defining sorting criteria of the elements in the collection.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use when creating instances of child entities inside the collection.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to which the retrieved EmployeeEntity objects have to be related.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Due to the nature of some relations it's not certain all fetched elements can also be added to the collection.
		''' The return value indicates if all fetched elements have been added to the collection, or if the retrieval has to be
		''' re-done with a higher maxNumberOfItemsToReturn or retrieve is called with a different filter.</remarks>
		Public Overloads Function GetMultiUsingEmployeeCollectionViaCustomerSale(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' Create the related-based bucket object 
			Dim relations As RelationCollection = New RelationCollection()
			' The sale table is joined by cash account id, as in the customer sale lookups. Only
			' the next hop differs.
			relations.Add(CashAccountEntity.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			' This hop follows the sale's sales-employee column, not its customer column. An
			' employee therefore matches as the seller on a sale booked to the cash account, even
			' though the method shares the CustomerSale join with the customer lookups.
			relations.Add(CustomerSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New PredicateExpression()
			' The employee id is compared here against the Employee table reached through the
			' sales-employee column. An employee who appears on the sale in any other role does
			' not match.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))
			' Page number and size pass through unchanged, together with the relations the filter
			' depends on.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


	End Class

End Namespace
