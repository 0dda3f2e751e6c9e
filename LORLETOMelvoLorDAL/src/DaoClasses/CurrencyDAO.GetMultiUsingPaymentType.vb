Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	Partial Public Class CurrencyDAO
		Inherits DaoBase
	
		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'EmployeePurposeEntity' to which the passed in entity with type 'EmployeePurposeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' A new RelationCollection is built per call, so no join from an earlier lookup
			' carries over into this one.
			Dim relations As RelationCollection = New RelationCollection()
			' The voucher is joined to Currency on its StrCurrencyId and given the alias
			' "EmployeeReceiptVoucher_". The next relation relies on that exact alias.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' The start alias "EmployeeReceiptVoucher_" must equal the alias given to the voucher
			' on the line above, so this join begins at that same voucher instance. If the two
			' strings differ, the query names an alias that was never declared. The purpose end
			' stays unaliased (String.Empty) because the filter field below carries no alias and
			' has to resolve to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' With no value argument, the predicate compares against the current value of
			' Fields(2) on employeePurposeInstance, so that field must already hold the value to
			' match. A Nothing instance throws here, before any query is built. The index is
			' positional, so a change in the entity's field order silently changes the column
			' compared.
			filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(2), ComparisonOperator.Equal))

			' The filter, both relations and the prefetch path go to the base fetch in one call.
			' With JoinHint.None the relations keep their default inner joins, so a currency with
			' no receipt voucher for this purpose is not returned.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'EmployeeSalaryEntity' to which the passed in entity with type 'EmployeeSalaryEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Salary detail rows are joined to Currency on StrCurrencyId under the alias
			' "EmployeeSalaryDetail_". The following relation must reuse it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' "EmployeeSalaryDetail_" here must match the alias set on the line above; that is
			' what ties the salary join to the detail rows already joined to Currency. The salary
			' end keeps no alias (String.Empty) so the unaliased filter field below binds to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The predicate takes its comparison value from Fields(1) of employeeSalaryInstance at
			' this moment, so set or fetch that field first. The index differs from the other
			' lookups (1, not 2 or 0) because it points into the salary entity's own field list.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(1), ComparisonOperator.Equal))

			' Paging replaces the prefetch path of the sibling overload. With pageNumber 3 and
			' pageSize 20, the fetch skips (3 - 1) × 20 = 40 rows and returns rows 41 to 60. Pass
			' sortClauses, because without an ORDER BY, SQL gives no fixed row order and pages can
			' overlap or skip rows between calls.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'EmployeeSalaryEntity' to which the passed in entity with type 'EmployeeSalaryEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This is the same first join as the paged salary overload; the alias
			' "EmployeeSalaryDetail_" is reused on the next line.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' This must stay identical to the paged overload's join. The start alias repeats
			' "EmployeeSalaryDetail_" from the line above, and the salary end is left unaliased
			' for the filter below.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same positional Fields(1) lookup as the paged overload. The current
			' value on employeeSalaryInstance is what gets compared, and a Nothing instance throws
			' before the fetch.
			filter.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch form of the salary lookup. Currencies without a salary detail row
			' pointing at this salary are excluded by the inner joins.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PayeeEntity' to which the passed in entity with type 'PayeeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="payeeInstance">PayeeEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Miscellaneous payments are joined to Currency on StrCurrencyId and aliased
			' "MiscellaneousPayment_" for the payee join that follows.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' The start alias has to match "MiscellaneousPayment_" from the line above, or the
			' payee join has no source table. The payee side stays unaliased because the predicate
			' field below has no alias.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares with whatever Fields(2) of payeeInstance currently holds. The index is
			' tied to the payee entity's field order, not to the position used for the purpose
			' lookup, even though both happen to be 2.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))

			' This is a paged fetch. For example, pageNumber 2 with pageSize 50 returns rows 51 to
			' 100 of the sorted result. Without sortClauses, consecutive pages have no guaranteed
			' order.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PayeeEntity' to which the passed in entity with type 'PayeeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="payeeInstance">PayeeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This is the same first join as the paged payee overload; the alias must match the
			' next line.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' This is kept in step with the paged payee overload: "MiscellaneousPayment_" on both
			' lines, and the payee end left unaliased.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Fields(2) of payeeInstance supplies the value at call time. Changing the index here
			' without changing the paged overload would make the two forms filter on different
			' columns.
			filter.Add(New FieldCompareValuePredicate(payeeInstance.Fields(2), ComparisonOperator.Equal))

			' The prefetch form of the payee lookup. Only currencies used on at least one
			' miscellaneous payment to this payee come back.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Customer receipt vouchers are joined to Currency on StrCurrencyId under the alias
			' "CustomerReceiptVoucher_", which the next line reuses.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' The join to PaymentType uses IntPaymentTypeId, an integer key, unlike the string
			' currency keys. The start alias must match "CustomerReceiptVoucher_" from the line
			' above, and the payment type end stays unaliased for the filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Fields(0) of paymentTypeInstance provides the compared value. All six payment type
			' lookups use index 0, so the payment type entity's first field must keep its
			' position.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is a paged fetch. For example, pageNumber 1 with pageSize 10 returns the first
			' 10 matching currencies, and pageNumber 4 returns rows 31 to 40.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CustomerReceiptVoucher_")
			' This mirrors the paged customer receipt overload exactly. The alias string is
			' repeated on both lines so the second join starts at the voucher joined in the first.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from Fields(0) when the predicate is built, so later changes to
			' paymentTypeInstance do not affect this fetch.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' The prefetch form of the customer receipt lookup. The prefetch path applies to the
			' currencies returned, not to the vouchers used for the join.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Employee receipt vouchers are joined on StrCurrencyId and aliased
			' "EmployeeReceiptVoucher_" for the payment type join below.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' Both this method and the purpose lookup use the alias "EmployeeReceiptVoucher_".
			' That is harmless, because each call builds its own RelationCollection. Within this
			' collection, the alias must match the line above.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The payment type is matched by Fields(0), as in the other payment type lookups. Only
			' currencies reached through employee receipt vouchers of that type qualify here, not
			' customer ones.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' Paging works as in the other paged lookups: rows (pageNumber - 1) × pageSize + 1
			' through pageNumber × pageSize. For example, page 5 of size 25 gives rows 101 to 125.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' Kept identical to the paged employee receipt overload: the same alias on both lines,
			' and the payment type end unaliased.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The current value of Fields(0) on paymentTypeInstance is compared. A Nothing
			' instance throws before the base fetch is reached.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' The prefetch form of the employee receipt lookup by payment type. Currencies with no
			' such voucher are dropped by the inner joins.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Employee payment vouchers are joined on StrCurrencyId under the alias
			' "EmployeePaymentVoucher_", reused on the next line.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' The start alias must equal "EmployeePaymentVoucher_" from the line above. The
			' payment type is joined through the voucher's integer IntPaymentTypeId.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Fields(0) supplies the value to match. The field must be populated on
			' paymentTypeInstance before the call.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is a paged fetch over currencies reached through employee payment vouchers. For
			' example, pageNumber 3 with pageSize 15 gives rows 31 to 45.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' This mirrors the paged employee payment overload. Both relations share
			' "EmployeePaymentVoucher_", and the payment type end carries no alias, so the filter
			' resolves to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same positional Fields(0) comparison as the paged overload; keep both in
			' step.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' The prefetch form of the employee payment lookup. The same filter and relations as
			' the paged overload, with the prefetch path instead of paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. The parameters pageNumber and pageSize can be used to retrieve a 'page' of entities. When both are specified, both must be &gt;0 (nonzero, positive) and maxNumberOfItemsToReturn must be set to 0 (all). The method will calculate internally the amount of items to return, together with the right TOP and START WITH rows.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Miscellaneous revenue rows are joined on StrCurrencyId and aliased
			' "MiscellaneousRevenue_" for the payment type join that follows.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' "MiscellaneousRevenue_" has to match the alias on the line above. The payment type
			' side stays unaliased so the filter field below binds to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from Fields(0) of paymentTypeInstance at call time. Revenue rows are
			' the only link used here, so a payment type used only on payments yields an empty
			' collection.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is a paged fetch. pageNumber 2 with pageSize 30 returns rows 31 to 60 of the
			' sorted result.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in an EntityCollection (see remarks) all entities of type 'CurrencyEntity' which are related via a relation of type 'm:n' with all related entities of the type 'PaymentTypeEntity' to which the passed in entity with type 'PaymentTypeEntity' is also related.</summary>
		''' <param name="containingTransaction">The transaction object to use for this fetch action. If not available, pass in Nothing (C# null)</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved. Will be emptied before the fetch operation is started. Clone the object and use the clone if you don't want your original collection to be emptied.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects will be retrieved.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass null if no special sorting of the resultset is required.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of the entity to place in the collection. If the collectionToFill was created with an ObjectCollection family, the entityFactoryToUse is ignored.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching; if set to Nothing (C# null), no prefetch will take place.</param>
		''' <remarks>After execution of this method, the collection will contain a set of new Entity objects as instructed by the entityFactoryToUse object. The parameter maxNumberOfItemsToReturn can be used to limit the amount of Entity objects to retrieve: specifying 1 will return an empty collection if no Entity is found, or a collection with 1 Entity object inside it. Specifying a value of 5 will return a collection with a maximum of 5 Entity objects inside it, but perhaps fewer if the query yielded fewer results. Obviously, the SQL-query constructed to retrieve the Entity objects will also contain the maximum of items to return. This provides a way to easily get 'the top X entities'. Also, the congruence between the collectionToFill is important: if the collection is typed and its type is equal or a derivee of the entity which is to be retrieved, the entities will simply be added, otherwise the collection will first be emptied. If prefetchPathToUse is not Nothing (C# null) it's an object of PrefetchPath which is pre-build for a certain Entity type, and will instruct the fetch routine to prefetch of set of related entities. If the retrieval query doesn't match the Entity type of the prefetch path, the prefetch path will be ignored.</remarks>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "MiscellaneousRevenue_")
			' This is kept in step with the paged revenue overload: the same alias on both lines
			' and an unaliased payment type end.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The current value of Fields(0) is compared. Set it on paymentTypeInstance before
			' calling.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' The prefetch form of the revenue lookup. Currencies appear only when a revenue row
			' links them to the given payment type.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

	End Class
End Namespace
