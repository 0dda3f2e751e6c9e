Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	Partial Public Class BankAccountDAO
		Inherits DaoBase


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of CustomerEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the CustomerReceiptVoucherEntity entity.</remarks>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			' Joins each account to its customer receipt vouchers. An account that appears on
			' several vouchers of the same customer matches once per voucher in the join.
			relations.Add(BankAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			' The start alias "CustomerReceiptVoucher_" must equal the end alias set in the join
			' above, so this join continues from the same voucher rows. Changing either alias
			' alone stops the customer being reached through those vouchers. The customer side
			' gets String.Empty as its alias, and that lets the unaliased filter field below
			' resolve to it. JoinHint.None keeps the relation's default inner join, so accounts
			' with no receipt voucher for this customer are left out.
			relations.Add(CustomerReceiptVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' No compare value is passed, so the predicate compares against the current value of
			' the instance's StrCustomerId field, and that field must hold the customer's key. The
			' parameter is typed IEntity, so nothing at compile time checks that it is a
			' CustomerEntity. Any other entity type would have CustomerFieldIndex applied to its
			' own field list.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

			' pageNumber counts from 1. For example, pageSize 20 with pageNumber 3 asks for items
			' 41 to 60. Without sortClauses the database decides the row order, so separate page
			' requests are not bound to the same order.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of CustomerEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the CustomerReceiptVoucherEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' The joins and filter must stay identical to the paged overload above. The two
			' overloads differ only in the arguments of the final GetMulti call.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

			' There are no page arguments here, so the whole match set, up to
			' maxNumberOfItemsToReturn, is fetched in one call. The related entities named by
			' prefetchPathToUse are loaded along with it.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeePaymentVoucherEntity entity.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			' The start alias "EmployeePaymentVoucher_" chains this join to the voucher joined
			' above. The employee end stays unaliased so the StrEmployeeId filter resolves to it.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' Compares against the instance's current StrEmployeeId. The instance must be an
			' EmployeeEntity, because EmployeeFieldIndex is applied to its fields.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			' Same page numbering as the customer query: page 1 is the first pageSize items.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the EmployeePaymentVoucherEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Keep these joins and this filter in step with the paged payment-voucher overload
			' above.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			' The alias must match the end alias of the previous join, just as in the paged
			' overload.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeeSalaryDetailEntity entity.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			' This route goes through salary details, not vouchers. An account used on a salary
			' detail of the employee but never on a voucher is found only by this pair of methods.
			relations.Add(BankAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			' The alias "EmployeeSalaryDetail_" ties this join to the salary detail rows joined
			' above. The employee end stays unaliased for the filter.
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The instance must be an EmployeeEntity with its StrEmployeeId set. Its current value
			' is the value compared.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the EmployeeSalaryDetailEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Keep these joins and this filter identical to the paged salary-detail overload
			' above.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeeReceiptVoucherEntity entity.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			' Employee receipt vouchers are a separate link from employee payment vouchers. An
			' account appearing only on payment vouchers is not returned here.
			relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			' The alias "EmployeeReceiptVoucher_" must equal the end alias of the join above so
			' both joins refer to the same voucher rows.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' Compares against the current StrEmployeeId of the passed EmployeeEntity.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the EmployeeReceiptVoucherEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Keep these joins and this filter in step with the paged receipt-voucher overload
			' above.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeePurposeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeeReceiptVoucherEntity entity.</remarks>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			' The second join reaches the employee purpose, not the employee, through the same
			' "EmployeeReceiptVoucher_" alias.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' Only the purpose is filtered. Accounts on receipt vouchers of every employee
			' carrying this purpose are returned. The instance must be an EmployeePurposeEntity,
			' because EmployeePurposeFieldIndex is applied to its fields.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeePurposeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the EmployeeReceiptVoucherEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Keep these joins and this filter identical to the paged purpose receipt-voucher
			' overload above.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeePurposeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeePaymentVoucherEntity entity.</remarks>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			' The purpose is reached from the payment voucher through the alias
			' "EmployeePaymentVoucher_", which must equal the end alias of the join above.
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' As with receipt vouchers, no employee condition applies. Accounts from payment
			' vouchers of any employee with this purpose match.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeePurposeEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <param name="prefetchPathToUse">Path of relations to walk and which objects to prefetch during this walk.</param>
		''' <remarks>Uses the EmployeePaymentVoucherEntity entity and allows to set-up prefetch paths for optimized data fetching.</remarks>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean


			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' Keep these joins and this filter in step with the paged purpose payment-voucher
			' overload above.
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function


		''' <summary> Retrieves in a bucket of entities all entities of type BankAccountEntity related to the passed in instance of EmployeeSalaryEntity</summary>
		''' <param name="containingTransaction"></param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="entityFactoryToUse">The EntityFactory object to use to create new EntityType objects with.</param>
		''' <param name="maxNumberOfItemsToReturn">The amount of items that fit in the resultset. The first 'page' contains the
		''' first 0 until maxNumberOfItemsToReturn, the second PageNumber is from maxNumberOfItemsToReturn until
		''' maxNumberOfItemsToReturn.</param>
		''' <param name="pageNumber">The page to retrieve. Page 1 is the first page in the resultset.</param>
		''' <param name="pageSize">The amount of items to return per page. Used together with pageNumber to page through a resultset.</param>
		''' <param name="sortClauses">An ISortExpression object if the resultset has to be sorted, otherwise Nothing</param>
		''' <remarks>Uses the EmployeeSalaryDetailEntity entity.</remarks>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			Dim relations As RelationCollection = New RelationCollection
			relations.Add(BankAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
			' Joins the salary detail rows to their salary header. Every detail row of the given
			' salary that names an account contributes a match, whatever employee the row belongs
			' to.
			relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression
			' The instance must be an EmployeeSalaryEntity. Its current StrEmployeeSalaryId is the
			' value compared.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))

			' Page numbering starts at 1, as in the other paged queries. For example, pageSize 50
			' with pageNumber 2 covers items 51 to 100.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function


	End Class
End Namespace
