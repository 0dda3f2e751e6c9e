Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.StoredProcedureParameterClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.CollectionExtensions
Imports SD.LLBLGen.Pro.ORMSupportClasses.EnumerableExtensions
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class CashAccountDAO
		Inherits DaoBase
			
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias "MiscellaneousRevenue_" is the start alias of the next relation. Both
			' strings must change together, or the payment-type join will not attach to these
			' revenue rows.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' This join starts from the aliased revenue records and gives the payment-type table
			' an empty alias. The filter below is built from an unaliased field, so it applies to
			' this table. The relation must come after the one that introduces
			' "MiscellaneousRevenue_".
			relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' No compare value is passed, so the predicate uses the current value of the first
			' field (index 0) of paymentTypeInstance. That entity must already have the field set.
			' It must not be Nothing, because Fields is read here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' A cash account qualifies only if at least one revenue record links it to this
			' payment type. The WHERE clause compares a column of the joined payment-type table,
			' so cash accounts with no such record drop out.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Each method builds its own RelationCollection, so this alias cannot clash with the
			' same alias used in another method. Within this method it must match the start alias
			' of the next relation.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The empty end alias is what lets the unaliased filter field below target this
			' payment-type table. This relation must follow the one that defines
			' "EmployeePaymentVoucher_".
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The predicate takes the current value of index 0 of paymentTypeInstance at this
			' point. The prefetch overload below must use the same index, or the two would return
			' different accounts.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the paged route. It takes no prefetch path, so related entities are not
			' loaded with the page. The prefetch overload of the same name runs the same joins and
			' filter without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
			
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must equal the start alias of the next relation. A mismatch leaves the
			' payment-type join unconnected to these voucher rows.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This filter must stay identical to the paged overload's filter, so that both routes
			' select the same cash accounts.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the prefetch route. It takes no page arguments, so every matching cash
			' account, up to maxNumberOfItemsToReturn, is loaded together with the requested
			' paths.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "MiscellaneousPayment_" here and as the start alias on the next line must stay
			' equal.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' The empty end alias keeps the payment-type table unaliased, which is the only way
			' the unaliased filter field below refers to it.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter compares index 0 of paymentTypeInstance, as the other payment-type
			' lookups do.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This pages through the same join and filter as the prefetch overload that follows.
			' No related entities are prefetched here.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
			
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias must match the start alias of the relation below.
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This must stay in step with the paged overload's filter, so that both routes agree
			' on which cash accounts belong to the payment type.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "VendorPaymentVoucher_" is also used by the vendor lookups. That is harmless,
			' because each method builds a separate RelationCollection.
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' This joins from the aliased vouchers to the unaliased payment-type table. The order
			' matters, because the alias is introduced by the line above.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter uses index 0 of paymentTypeInstance, not the vendor's index 1, even
			' though the join goes through vendor payment vouchers.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the paged route, without a prefetch path.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
			
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias must stay equal to the start alias on the next line.
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This must match the paged overload's filter exactly.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the prefetch route, without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "EmployeeReceiptVoucher_" must match the start alias of the next relation.
			relations.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' The empty end alias leaves the payment-type table unaliased, so the filter below
			' applies to it.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The predicate reads the current value of index 0 of paymentTypeInstance, which must
			' not be Nothing.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the paged route. Related entities are not prefetched.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
			
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in PaymentType object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias must equal the start alias on the next line.
			relations.Add(CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This must stay identical to the paged overload's filter.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the prefetch route. No page arguments are taken.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		

		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in Vendor object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias must match the start alias of the vendor relation on the next line.
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' This join ends at the vendor table with an empty alias, so the unaliased filter
			' field taken from vendorInstance refers to it. It must follow the relation that
			' introduces "VendorPaymentVoucher_".
			relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The vendor lookups filter on the second field (index 1) of vendorInstance, where the
			' payment-type lookups use the first (index 0). The match depends on the vendor
			' entity's field order, so reordering its fields changes which column is compared.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' A cash account appears only if a vendor payment voucher links it to this vendor.
			' This is the paged route, without a prefetch path.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in Vendor object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This is the same alias and join order as the paged overload. Keep the two methods in
			' step.
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares the vendor's second field (index 1), as the paged overload does. Both
			' vendor overloads for a route must use the same index, or a page and a prefetched
			' load would select different cash accounts for the same vendor.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This is the prefetch route, without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		

		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in Vendor object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' "VendorReceiptVoucher_" must match the start alias of the next relation.
			relations.Add(CashAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			' The empty end alias keeps the vendor table unaliased, so that the filter below
			' targets it.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This reads index 1 of vendorInstance, as the other vendor lookups do. vendorInstance
			' must not be Nothing, because its Fields are read here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This is the paged route. Cash accounts qualify only through vendor receipt vouchers,
			' not through payment vouchers.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function		
		
		''' <summary> Retrieves in the calling CashAccountCollection object all CashAccountEntity objects which are related (via a relation of type 'm:1') to the passed in Vendor object.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run, or Nothing.</param>
		''' <param name="collectionToFill">CashAccountCollection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the query will return all entities as present in the persistent storage (adhering a possible set filter in the predicate expression.</param>
		''' <param name="sortClauses">Sortclauses to specify in which order the elements are returned. Pass in Nothing (VB) or null (C#) to ignore sorting criteria.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use to produce the correct entity during materialization. The CashAccountEntityFactory has to be passed in if the CashAccountCollection has to be filled with CashAccountEntity objects.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch per entity</param>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This alias must stay equal to the start alias on the next line and to the one in the
			' paged overload.
			relations.Add(CashAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The current value at index 1 of vendorInstance is read when this line runs, so later
			' changes to that entity do not affect this query.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This is the prefetch route, without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function		
	End Class
End Namespace
