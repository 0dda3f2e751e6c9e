Namespace DaoClasses
Partial Public Class PaymentTypeDAO
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, one page at a time, the payment types used by at least one customer receipt
		' voucher whose currency matches the passed currency. The chain is PaymentType to
		' CustomerReceiptVoucher to Currency. Only the filter value depends on the arguments; the
		' aliases are fixed.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' PaymentType, the entity being fetched, stays unaliased at the start of the chain, and
		' the voucher is named "CustomerReceiptVoucher_". The next relation continues from that
		' alias, so the two must stay in this order.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
		' The start alias must be the same string as the end alias of the previous relation.
		' Otherwise this join would start from another voucher instance, and the currency filter
		' would no longer limit the vouchers found. The Currency side gets an empty alias so the
		' unaliased currency field in the filter refers to this join. JoinHint.None keeps the
		' relation's default inner join, so payment types with no customer receipt voucher in the
		' currency are left out.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' The field at index 1 of the passed currency is compared with Equal against that field's
		' own current value. The filter therefore follows whatever field sits at that position in
		' the Currency entity and whatever value the instance holds when this runs. The field
		' carries no object alias, so it binds to the Currency join left unaliased below. A
		' Nothing currencyInstance throws here, before any query is sent.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Paging and the item limit apply to the sorted result. Without sortClauses the database
		' row order is unspecified, so two calls for consecutive pages can overlap or skip rows.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Same chain and filter as the paged overload, without paging. Every matching row up to
		' maxNumberOfItemsToReturn is loaded, and the related data named in prefetchPathToUse is
		' then loaded for those payment types. Keep the relations and filter identical to the
		' paged overload so both return the same set.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
		' The start alias must match the end alias of the relation above, and Currency stays
		' unaliased for the filter field.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Position 1 of the currency's fields and its current value decide the filter; a Nothing
		' currency throws here.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one miscellaneous revenue in the passed
		' currency. The chain is PaymentType to MiscellaneousRevenue to Currency.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The revenue is aliased "MiscellaneousRevenue_", and the next relation starts from that
		' alias, so the order and spelling must match.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
		' Currency keeps an empty alias so the unaliased filter field binds to it. The default
		' inner join drops payment types without a revenue in this currency.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Compares field 1 of the passed currency with its current value; a Nothing currency
		' throws before the query.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Without sortClauses, page boundaries are not stable between calls.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Unpaged counterpart of the method above, with related data loaded through
		' prefetchPathToUse. The relations and filter must stay the same as in the paged version.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
		' The alias must equal the end alias set on the revenue join just above.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one employee receipt voucher in the
		' passed currency. The chain is PaymentType to EmployeeReceiptVoucher to Currency.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The voucher is aliased "EmployeeReceiptVoucher_", and the currency relation below must
		' start from this exact alias.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The empty end alias lets the unaliased currency field in the filter target this join.
		' The inner join excludes payment types with no such voucher.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' The filter value is whatever field 1 of the passed currency holds now; a Nothing
		' currency throws here.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Give sortClauses when paging, or rows may repeat or go missing across pages.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Unpaged counterpart of the method above that also loads the related data named in
		' prefetchPathToUse. Keep its joins and filter in step with the paged version.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
		' The alias must match the one given to the employee receipt voucher join above.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one customer payment voucher in the
		' passed currency. The chain is PaymentType to CustomerPaymentVoucher to Currency.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The voucher is aliased "CustomerPaymentVoucher_" for the currency relation that follows.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
		' Start alias as above; Currency left unaliased so the filter field binds to it; the inner
		' join drops unmatched payment types.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Compares field 1 of the currency with its current value; a Nothing currency throws.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Unpaged counterpart with prefetchPathToUse; the joins and filter must stay identical to
		' the paged version.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
		' The alias must equal the customer payment voucher alias set just above.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one employee salary detail in the
		' passed currency. The chain is PaymentType to EmployeeSalaryDetail to Currency.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The salary detail is aliased "EmployeeSalaryDetail_", and the next relation builds on
		' that alias.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
		' Matching start alias; empty end alias for the filter; the inner join keeps only payment
		' types with a salary detail in this currency.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Field 1 of the passed currency and its current value decide the match; a Nothing
		' currency throws here.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Unpaged counterpart with prefetchPathToUse; the relations and filter mirror the paged
		' version.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
		' The alias must match the salary detail alias given just above.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one employee payment voucher in the
		' passed currency. The chain is PaymentType to EmployeePaymentVoucher to Currency.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The voucher is aliased "EmployeePaymentVoucher_" so the following currency relation can
		' start from it.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
		' Same alias as above; Currency unaliased for the filter field; the inner join excludes
		' payment types without such a voucher.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Compares field 1 of the currency with its current value; a Nothing currency throws
		' before the query.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Unpaged counterpart with prefetchPathToUse; keep its joins and filter identical to the
		' paged version.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
		' The alias must equal the employee payment voucher alias set above.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, prefetchPathToUse)
	End Function
	''' <summary> Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects which are related to the passed in CurrencyEntity.Currency ( m:1) </summary>
	''' <param name="containingTransaction">The transaction which should be used for this operation. If containing transaction is nothing, no transaction is used. Use a transaction if you want to keep data consistent and control rollup of action inside your own code.</param>
	''' <param name="collectionToFill"> IEntityCollection to fill with the entities which will be retrieved. Has to be of the type PaymentTypeCollection.</param>
	''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieval will return. If set to 0, all objects (which fit the limitations) will be retrieved.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the PaymentTypeEntity which will be stored in the PaymentTypeCollection to fill.</param>
	''' <param name="currencyInstance">Currency to use as a filter for the PaymentTypeCollection to fill</param>
	''' <param name="pageNumber">Page number of the dataset which you want to retrieve</param>
	''' <param name="pageSize">Page size of the dataset which you want to retrieve</param>
	Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Loads, paged, the payment types used by at least one miscellaneous payment in the passed
		' currency. The chain is PaymentType to MiscellaneousPayment to Currency. No unpaged
		' prefetch overload exists for this chain.
		Dim _entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
		Dim _relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The payment is aliased "MiscellaneousPayment_", and the next relation must start from
		' this exact alias.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
		' Currency keeps an empty alias so the filter field targets it; the inner join drops
		' payment types with no payment in this currency.
		_relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' Field 1 of the passed currency and its current value form the filter; a Nothing currency
		' throws here.
		_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Paging relies on sortClauses for stable page boundaries across calls.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, _filter, _relations, pageNumber, pageSize)
	End Function

End Class
End Namespace
