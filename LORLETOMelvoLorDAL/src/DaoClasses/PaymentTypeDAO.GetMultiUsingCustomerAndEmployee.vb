Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
Partial Public Class PaymentTypeDAO
	Inherits DaoBase

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in CurrencyEntity by using the relation between the PaymentTypeEntity and MiscellaneousPaymentEntity, and the MiscellaneousPaymentEntity and CurrencyEntity. <br/><br/>The related entity is fetched via which property the CurrencyEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="currencyInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The two relations below join payment type to currency through miscellaneous payment.
        ' That chain is what lets a filter on a currency field restrict which payment types come
        ' back.
        Dim relations As New RelationCollection()
		' The alias "MiscellaneousPayment_" names the intermediate table. The next relation must
		' start from this same alias, or it would join a second copy of that table with no link to
		' this one.
		relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
		' The end alias is left empty so the currency side of the join stays unaliased. The filter
		' field below comes from the passed-in instance and carries no alias, so it binds to this
		' unaliased table; aliasing the currency side here would leave the filter naming a table
		' that is not in the join. JoinHint.None keeps the join type the relation itself defines.
		relations.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' No value is passed, so the predicate compares against the current value held in the
        ' instance's field at ordinal 1. The instance must have that field set before the call,
        ' and passing Nothing fails here with a NullReferenceException before any query runs. The
        ' ordinal follows the field order of the currency entity, so a change in that order
        ' changes what is compared.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
        ' This overload passes the prefetch path and no page values. It must keep the same joins
        ' and filter as the other methods that join through the same voucher to the same entity,
        ' or the two forms would return different sets.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in CustomerEntity by using the relation between the PaymentTypeEntity and CustomerPaymentVoucherEntity, and the CustomerPaymentVoucherEntity and CustomerEntity. <br/><br/>The related entity is fetched via which property the CustomerEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="customerInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' Same shape as the currency fetch, but the chain runs through customer payment voucher to
        ' customer.
        Dim relations As New RelationCollection()
		' The alias "CustomerPaymentVoucher_" must match the start alias of the next relation so
		' both joins share one voucher table.
		relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
		' The customer side stays unaliased so the unaliased filter field from customerInstance
		' binds to it.
		relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Compares against the current value of the customer instance's field at ordinal 1. That
        ' field must be set before the call, and a Nothing instance throws here.
        filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
        ' The paged form hands pageNumber and pageSize to the base fetch instead of a prefetch
        ' path. The joins and filter above must stay identical to the prefetch overload below.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in CustomerEntity by using the relation between the PaymentTypeEntity and CustomerPaymentVoucherEntity, and the CustomerPaymentVoucherEntity and CustomerEntity. <br/><br/>The related entity is fetched via which property the CustomerEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="customerInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The joins are identical to the paged overload above; only the final GetMulti arguments
        ' differ.
        Dim relations As New RelationCollection()
		' The alias must match the start alias on the next line, or the customer join would hang
		' off a separate voucher table.
		relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
		' The empty end alias keeps the customer table unaliased so the filter below applies to
		' it.
		relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The same ordinal-1 comparison as the paged overload. Changing it in one place only would
        ' make the two overloads disagree.
        filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
        ' The prefetch path is applied after the payment types are selected; it does not change
        ' which payment types match.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in CustomerEntity by using the relation between the PaymentTypeEntity and CustomerReceiptVoucherEntity, and the CustomerReceiptVoucherEntity and CustomerEntity. <br/><br/>The related entity is fetched via which property the CustomerEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="customerInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The chain runs through customer receipt voucher rather than payment voucher, so the
        ' result can differ from the payment-voucher fetch for the same customer.
        Dim relations As New RelationCollection()
		' The alias "CustomerReceiptVoucher_" ties this join to the start of the next relation.
		relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
		' The customer side is left unaliased to match the unaliased filter field taken from
		' customerInstance.
		relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Reads the current value of field ordinal 1 on the customer instance. A Nothing instance
        ' throws before the query is built.
        filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
        ' Paged form; the joins and filter must match the prefetch overload that follows.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in CustomerEntity by using the relation between the PaymentTypeEntity and CustomerReceiptVoucherEntity, and the CustomerReceiptVoucherEntity and CustomerEntity. <br/><br/>The related entity is fetched via which property the CustomerEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="customerInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' Mirrors the paged receipt-voucher fetch above, with a prefetch path in place of page
        ' values.
        Dim relations As New RelationCollection()
		' The next relation must reuse this alias so that only one receipt voucher table is
		' joined.
		relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
		' The empty end alias keeps the filter on the customer table resolvable.
		relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The same comparison on ordinal 1 as the paged overload; keep the two in step.
        filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
        ' The prefetch path does not affect which payment types match.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeeSalaryDetailEntity, and the EmployeeSalaryDetailEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The chain runs through employee salary detail to employee. Only payment types referenced
        ' by a salary detail row of the given employee match.
        Dim relations As New RelationCollection()
		' The alias "EmployeeSalaryDetail_" is reused as the start alias of the next relation so
		' both joins share the same detail table.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
		' The employee side stays unaliased so the unaliased filter field from employeeInstance
		' binds to it.
		relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Compares against the current value of the employee instance's field at ordinal 1. That
        ' value must be set before the call, and a Nothing instance throws here.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' Paged form; the prefetch overload below must build the same joins and filter.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeeSalaryDetailEntity, and the EmployeeSalaryDetailEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The same joins as the paged salary-detail fetch above.
        Dim relations As New RelationCollection()
		' The alias must match the start alias of the next relation.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
		' The employee table is left unaliased so that the filter below resolves to it.
		relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The same ordinal-1 comparison as the paged overload; keep both in step.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' The prefetch path is applied to the matched payment types only.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeePaymentVoucherEntity, and the EmployeePaymentVoucherEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The chain runs through employee payment voucher to employee. It is separate from the
        ' salary-detail and receipt-voucher chains, so the same employee can yield a different set
        ' of payment types here.
        Dim relations As New RelationCollection()
		' The alias "EmployeePaymentVoucher_" ties this join to the start of the next relation.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
		' The employee side is unaliased to match the unaliased filter field.
		relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Reads the current value of field ordinal 1 on employeeInstance. A Nothing instance
        ' throws before the query runs.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' Paged form; the joins and filter must match the prefetch overload below.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeePaymentVoucherEntity, and the EmployeePaymentVoucherEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The same joins as the paged payment-voucher fetch above.
        Dim relations As New RelationCollection()
		' The next relation must start from this same alias.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
		' The empty end alias keeps the employee table unaliased for the filter.
		relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The same ordinal-1 comparison as the paged overload.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' The prefetch path does not change which payment types match.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeeReceiptVoucherEntity, and the EmployeeReceiptVoucherEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The chain runs through employee receipt voucher to employee.
        Dim relations As New RelationCollection()
		' The alias "EmployeeReceiptVoucher_" is also used by the employee purpose fetches below.
		' Each method builds its own RelationCollection, so the shared name does not clash.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The employee side stays unaliased so the unaliased filter field binds to it.
		relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Compares against the current value of field ordinal 1 on employeeInstance. That value
        ' must be set before the call.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' Paged form; the joins and filter must match the prefetch overload below.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeeEntity by using the relation between the PaymentTypeEntity and EmployeeReceiptVoucherEntity, and the EmployeeReceiptVoucherEntity and EmployeeEntity. <br/><br/>The related entity is fetched via which property the EmployeeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The same joins as the paged receipt-voucher fetch above.
        Dim relations As New RelationCollection()
		' The next relation must reuse this alias so only one receipt voucher table is joined.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The empty end alias keeps the filter on the employee table resolvable.
		relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The same ordinal-1 comparison as the paged overload.
        filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
        ' The prefetch path applies only to the payment types that matched.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeePurposeEntity by using the relation between the PaymentTypeEntity and EmployeeReceiptVoucherEntity, and the EmployeeReceiptVoucherEntity and EmployeePurposeEntity. <br/><br/>The related entity is fetched via which property the EmployeePurposeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeePurposeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="pageNumber">Page number of the dataset which is to be retrieved</param>
	''' <param name="pageSize">Page size of the dataset to retrieve, i.e. the number of items on a page to retrieve</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The first join matches the employee receipt-voucher fetch. The second join goes to
        ' employee purpose instead of employee, so the filter selects by purpose.
        Dim relations As New RelationCollection()
		' The alias matches the start alias of the next relation, as in the other receipt-voucher
		' fetches.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The employee purpose side is left unaliased so that the filter field from
		' employeePurposeInstance binds to it.
		relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' The ordinal here is 2, not 1 as in every other method, and it follows the field order of
        ' the employee purpose entity. Do not align it with the others without checking that
        ' order. The current value of that field is compared, so it must be set, and a Nothing
        ' instance throws here.
        filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(2), ComparisonOperator.Equal))
        ' Paged form; the joins and the ordinal-2 filter must match the prefetch overload below.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

	''' <summary>Retrieves in the calling PaymentTypeEntity object all PaymentTypeEntity objects which are related via a m:n relation with the passed in EmployeePurposeEntity by using the relation between the PaymentTypeEntity and EmployeeReceiptVoucherEntity, and the EmployeeReceiptVoucherEntity and EmployeePurposeEntity. <br/><br/>The related entity is fetched via which property the EmployeePurposeEntity will have a reference after a succesful call to this method.</summary>
	''' <param name="containingTransaction">If a transaction is available, the fetch logic should be executed inside this transaction, otherwise Nothing</param>
	''' <param name="collectionToFill">The collection to fill with the entities at retrieval</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. It's only useful when dealing with paged fetches. Specify 0 to get all entities from the persistent storage which match the filter.</param>
	''' <param name="sortClauses">The sort clauses.</param>
	''' <param name="entityFactoryToUse">Specify the IEntityFactory object to use, which will generate a new Entity instance for each entity read from the persistent storage. <br/><br/>If multiple different types of Entities are to be expected, you can pass in a DerivedEntityFactory. if you want to use self-servicing, specify Nothing.</param>
	''' <param name="employeePurposeInstance">Current instance to use for fetching the IEntityCollection.</param>
	''' <param name="prefetchPathToUse">An optional prefetch path to use with this fetch query.</param>
	''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
        ' Create Fields list
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
        ' The same joins as the paged employee purpose fetch above.
        Dim relations As New RelationCollection()
		' The next relation must start from this same alias.
		relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The employee purpose table stays unaliased for the filter.
		relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        ' Create filter
        Dim filter As IPredicateExpression = New PredicateExpression()
        ' Keep ordinal 2 in step with the paged overload; it differs from the ordinal used against
        ' employee and customer instances.
        filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(2), ComparisonOperator.Equal))
        ' The prefetch path does not affect which payment types match.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

End Class
End Namespace
