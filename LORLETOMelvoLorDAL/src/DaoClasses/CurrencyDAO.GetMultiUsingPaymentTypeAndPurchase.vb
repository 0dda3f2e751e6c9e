' Fetches Currency entities linked to one given PaymentType, Purchase, PurchaseCostType or Vendor
' entity through an intermediate table: MiscellaneousPayment, CustomerPaymentVoucher,
' EmployeeSalaryDetail, PurchaseCost, AssetPurchase or Purchase. Every method builds the same
' query shape. It adds a two-step RelationCollection from Currency to the intermediate entity and
' on to the target entity, plus one equality predicate on a field of the passed target instance.
' Running the query is left to the inherited GetMulti. Paging variants pass pageNumber and
' pageSize, and prefetch variants pass a prefetch path. No state is kept between calls, because
' each call builds its own relations and filter.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Namespace DaoClasses
Partial Public Class CurrencyDAO 
	Inherits DaoBase

#Region "Standard DAO methods, not extensible through tiers. Extend in CurrencyDAO partial class in root"

#Region "GetMulti field/value list/collection filter"


#End Region

#Region "GetMulti using a RelationPredicateBucket"


#End Region

#Region "GetMulti relatedto existing entity using a predicateexpression, with sort expression, on/off transaction"


#End Region

#Region "GetMulti relatedto existing entity using a relationcollection, with sort expression, on/off transaction"

	''' <summary>
	''' Paged overload. It fills collectionToFill with currencies reached through
	''' MiscellaneousPayment rows whose payment type matches paymentTypeInstance, and it returns
	''' whatever the base GetMulti reports.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The end of this first relation gets the alias "MiscellaneousPayment_" so that the next
		' relation can start from that same joined instance. If the aliases did not match, the
		' second join would point at a separate copy of the MiscellaneousPayment table.
		relations.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
		' The start alias repeats the one above to chain the two joins. The PaymentType end stays
		' unaliased (String.Empty) so that the filter field, which carries no alias, resolves to
		' this joined PaymentType table.
		relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The two-argument predicate compares the field against the value it currently holds in
		' paymentTypeInstance, so the instance must already carry the value to match. Index 0 is
		' positional, so passing an entity of another type would compare an unrelated field.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The filter and the relations built above, plus the page settings, go unchanged to the
		' base GetMulti. Its Boolean result is returned as is.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the MiscellaneousPayment query. The relations and filter are identical
	''' to the paged form, but a prefetch path is passed in place of pageNumber and pageSize.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' Same aliasing rule as the paged form: this end alias must equal the start alias of the
		' next relation, or the joins stop chaining.
		relations.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
		relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The field at position 0 of paymentTypeInstance supplies both the column and the compared
		' value. Its current value must be set before the call.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' This overload selects the base GetMulti that takes a prefetch path, with no paging
		' arguments.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload that reaches PaymentType through CustomerPaymentVoucher rows instead of
	''' MiscellaneousPayment. The rest of the query shape is unchanged.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' "CustomerPaymentVoucher_" names the intermediate instance. The second relation below
		' must use exactly this string as its start alias.
		relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
		' PaymentType is left unaliased at the end of the chain, which lets the unaliased filter
		' field bind to it.
		relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' As in the MiscellaneousPayment methods, field index 0 of the passed payment type entity
		' is matched with Equal.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' Results go into collectionToFill according to the page settings passed by the caller.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the CustomerPaymentVoucher query. Only the final GetMulti call differs
	''' from the paged form.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The alias chain is the same as in the paged form. Changing one alias string without the
		' other breaks the link between the joins.
		relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
		relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The value compared is whatever paymentTypeInstance holds in field 0 at call time.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The prefetch path replaces the paging arguments in the base call.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload that links Currency to PaymentType through EmployeeSalaryDetail rows.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' Currency joins EmployeeSalaryDetail on its currency id, and the end is aliased so that
		' the next relation can continue from it.
		relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
		' EmployeeSalaryDetail joins PaymentType on its payment type id. The start alias matches
		' the line above, and the end is left unaliased for the filter.
		relations.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' Field 0 of the PaymentType instance is used here too, so all three PaymentType paths
		' filter on the same position.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' Page number and page size go to the base GetMulti unchanged.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the EmployeeSalaryDetail query.
	''' </summary>
	Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The intermediate alias must stay equal to the start alias in the next relation.
		relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
		relations.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The predicate takes its compared value from paymentTypeInstance, so an instance with no
		' value in field 0 filters on that empty value.
		filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The prefetch path is passed in place of paging.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload that finds currencies used by PurchaseCost rows belonging to the given
	''' Purchase. Here Purchase is the target reached through PurchaseCost.
	''' </summary>
	Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' Currency joins PurchaseCost on its currency id, under the alias "PurchaseCost_".
		relations.Add(CurrencyEntityBase.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
		' PurchaseCost joins Purchase on the purchase id. Purchase stays unaliased so that the
		' filter below applies to it.
		relations.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' Unlike the PaymentType methods, this one compares field index 1 of the Purchase
		' instance. The position is fixed in code, so it must match the Purchase entity's field
		' order.
		filter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The paged base GetMulti runs the assembled query.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the PurchaseCost-to-Purchase query.
	''' </summary>
	Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The alias "PurchaseCost_" links this join to the next one. Both strings must agree.
		relations.Add(CurrencyEntityBase.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
		relations.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' Field 1 of purchaseInstance, with its current value, forms the equality filter.
		filter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The prefetch path is passed instead of page settings.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload through PurchaseCost again, but the chain ends at PurchaseCostType instead of
	''' Purchase. Only the second relation and the filter field differ from the Purchase methods.
	''' </summary>
	Public Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The first hop is the same as in the Purchase-via-PurchaseCost methods: Currency to
		' PurchaseCost under the "PurchaseCost_" alias.
		relations.Add(CurrencyEntityBase.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
		' The second hop goes to PurchaseCostType on its type id. The target is left unaliased for
		' the filter.
		relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' Field index 2 of the PurchaseCostType instance is compared, a different position from
		' the other targets. Passing an entity of another type would filter on an unrelated
		' column.
		filter.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' Paging arguments are forwarded unchanged.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the PurchaseCostType query.
	''' </summary>
	Public Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' This end alias has to match the start alias of the relation that follows.
		relations.Add(CurrencyEntityBase.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
		relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The value compared is taken from field 2 of purchaseCostTypeInstance at call time.
		filter.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The base GetMulti is called with the prefetch path and no paging.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload that finds currencies of AssetPurchase rows made with the given Vendor.
	''' </summary>
	Public Function GetMultiUsingVendorCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' Currency joins AssetPurchase on its currency id, with the end aliased as
		' "AssetPurchase_".
		relations.Add(CurrencyEntityBase.Relations.AssetPurchaseEntityUsingStrCurrencyId, "AssetPurchase_")
		' AssetPurchase joins Vendor on its vendor id. Vendor stays unaliased for the predicate.
		relations.Add(AssetPurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' Field index 1 of the Vendor instance is compared. The Purchase path at the end of the
		' class uses the same position.
		filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The paged base GetMulti returns the outcome.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch overload of the AssetPurchase-to-Vendor query.
	''' </summary>
	Public Function GetMultiUsingVendorCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The alias must equal the start alias of the next relation for the joins to chain.
		relations.Add(CurrencyEntityBase.Relations.AssetPurchaseEntityUsingStrCurrencyId, "AssetPurchase_")
		relations.Add(AssetPurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' The filter uses the current value in vendorInstance field 1.
		filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The prefetch path replaces page settings in the base call.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary>
	''' Paged overload that reaches Vendor through Purchase rows. Here Currency joins Purchase
	''' directly, and Purchase is the intermediate rather than the target as it was in the
	''' PurchaseCost methods.
	''' </summary>
	Public Function GetMultiUsingVendorCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		'create the bucket object
		Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

		'create the relationcollection
		Dim relations As RelationCollection = New RelationCollection()
		' The relation runs from Currency to Purchase on the currency id, under the alias
		' "Purchase_".
		relations.Add(CurrencyEntityBase.Relations.PurchaseEntityUsingStrCurrencyId, "Purchase_")
		' The chain continues from the "Purchase_" instance to an unaliased Vendor on the vendor
		' id.
		relations.Add(PurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, Global.SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

		'create the predicates on the paths used in the relations
		Dim filter As IPredicateExpression = New PredicateExpression()
		' This uses the same Vendor field position 1 as the AssetPurchase path, so both Vendor
		' queries filter on the same column.
		filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), Global.SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

		' The page settings and the assembled filter and relations go to the base GetMulti, and
		' its result is returned.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function


#End Region

#Region "GetMulti relatedto existing entity using related filter & a predicateexpression collection, with sort expression, on/off transaction"


#End Region

#End Region

End Class
End Namespace
