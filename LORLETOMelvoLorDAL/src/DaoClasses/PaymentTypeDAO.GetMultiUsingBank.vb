Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class PaymentTypeDAO
		Inherits DaoBase

#Region "Class Member Declarations"

#End Region


		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' PaymentType is the start entity and has no alias, matching the main entity of the
			' fetch. This join must be added before the bank join, because the second relation
			' starts from the "VendorReceiptVoucher_" alias created here. A payment type used by
			' several vouchers of the same bank meets the filter once per voucher in the join.
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' The start alias must match the end alias given to the voucher in the line above, or
			' the two joins do not chain. The bank side gets String.Empty, so it stays unaliased.
			' That lets the filter, whose field comes from bankInstance and carries no alias,
			' resolve against this joined bank table. JoinHint.None leaves the relation's own join
			' type in place.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Paged overload: pageNumber and pageSize go straight to the base fetch. The filter
			' takes its compare value from bankInstance.Fields(3), so bankInstance must not be
			' Nothing. That index is a position in the bank entity's field set, so reordering
			' those fields changes which column is compared.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same chain as the paged variant: PaymentType unaliased, voucher aliased
			' "VendorReceiptVoucher_". Keep this alias identical in both relations.
			relations.Add(PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' Bank end unaliased so the filter on bankInstance.Fields(3) binds to this table.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Prefetch overload: the related data named by prefetchPathToUse is loaded with the
			' fetched entities, and no page is passed. bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' The voucher is aliased "EmployeeReceiptVoucher_". The relation below must start from
			' exactly this alias, so this join comes first.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			' The bank side stays unaliased through String.Empty so the unaliased filter field
			' from bankInstance applies to it.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Paged overload. The compare value comes from bankInstance.Fields(3), a positional
			' index into the bank entity's fields, and bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same join as the paged employee variant. Changing the alias here requires the same
			' change in the next relation.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			' Bank left unaliased to match the unaliased filter field.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Prefetch overload without paging. bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' The revenue is aliased "MiscellaneousRevenue_". This must be added before the bank
			' relation that starts from that alias.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			' An unaliased bank end lets the filter on bankInstance.Fields(3) resolve here. A
			' payment type used by several revenues of one bank joins once per revenue.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Paged overload. bankInstance must not be Nothing, since its Fields(3) supplies the
			' compare value.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same chain as the paged revenue variant. Both relations must use the identical
			' alias.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			' Bank end unaliased for the unaliased filter field.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Prefetch overload without paging. bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' The payment voucher is aliased "VendorPaymentVoucher_". The next relation depends on
			' that exact alias.
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' String.Empty keeps the bank unaliased so the filter field from bankInstance binds
			' here.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Paged overload. bankInstance must not be Nothing. Fields(3) is positional in the
			' bank entity.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same join as the paged vendor payment variant. Keep the alias in step with the next
			' line.
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' Bank end unaliased to match the filter.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Prefetch overload without paging. bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' The receipt is aliased "CustomerReceiptVoucher_". This join must precede the bank
			' join that starts from it.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			' The bank stays unaliased so the filter on bankInstance.Fields(3) applies to this
			' joined table.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Paged overload. bankInstance must not be Nothing, because its Fields(3) gives the
			' compare value.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same chain as the paged customer variant. Both relations must use the same alias.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			' Bank end unaliased for the unaliased filter field.
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))


			' Prefetch overload without paging. bankInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankAccountInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Starts at the unaliased PaymentType and aliases the payment as
			' "MiscellaneousPayment_". The next relation must start from exactly this alias.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' String.Empty keeps the bank account unaliased so the filter on
			' bankAccountInstance.Fields(2) matches it. Each joined payment for that account
			' yields its own row.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankAccountInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))


			' Paged overload. bankAccountInstance must not be Nothing, because its Fields(2)
			' supplies the compare value.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankAccountInstance">Related entity to retrieve related entities from</param>
		''' <param name="prefetchPathToUse">The prefetch path to use. If the path is prefetching more than one level deep, be sure the PageSize is high enough to avoid data truncation</param>
		''' <returns>True if succeeded, false otherwise</returns>				
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Same join as the paged variant. The voucher alias must stay identical in both
			' relations of this method.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' Bank account side left unaliased for the unaliased filter field. No hint, so the
			' relation's join type applies.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankAccountInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))


			' Prefetch overload: no paging is passed here, so the whole filtered set is fetched
			' before the path loads related data. bankAccountInstance must not be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in the calling PaymentTypeCollection object all PaymentTypeEntity objects, using a relation of type m:n</summary>
		''' <param name="containingTransaction">An ITransaction which contains the connection and transaction to use, or Nothing.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities fetched. Will be cleared before use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities to return with this retrieval query. If 0, there is no limit set.</param>
		''' <param name="sortClauses">The sort clauses if available.</param>
		''' <param name="entityFactoryToUse">The factory to use, which is connected to the Inheritance Info object we need so the factory is forced to produce entities which fit into the hierarchy tree.</param>
		''' <param name="bankAccountInstance">Related entity to retrieve related entities from</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' create an empty lists of fields FOR the main type ( empty list = all fields )
			Dim db1Fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)

			' create the relations object 
			Dim relations As New RelationCollection
			' Withdrawal is joined on its IntWithdrawalTypeId column, while the other methods here
			' join on IntPaymentTypeId. The "Withdrawal_" alias set here must match the start
			' alias of the next relation.
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			' The bank account end stays unaliased through String.Empty, so the unaliased filter
			' field taken from bankAccountInstance applies to this joined table.
			relations.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)

			' create the filterbucket 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' add precicate OBJECTNAME = bankAccountInstance.PrimaryKey-fieldvalue
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))


			' Paged overload. The filter reads bankAccountInstance.Fields(2), so the instance must
			' not be Nothing. The index is positional in the bank account entity's field set, not
			' the Fields(3) used for banks.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

	End Class

End Namespace
