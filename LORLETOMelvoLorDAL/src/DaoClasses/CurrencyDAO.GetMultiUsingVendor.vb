Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class CurrencyDAO
		Inherits DaoBase

#Region "M:N Related functionality"

#Region "GET Multi using a M:N relationused in prefetch path"

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The alias "Purchase_" names this join's Purchase table so the next relation can
			' start from that same table instance. Without a shared alias, the vendor join would
			' not be chained through these purchase rows.
			relations.Add(CurrencyEntity.Relations.PurchaseEntityUsingStrCurrencyId, "Purchase_")
			' This relation must come after the one above, because it starts at the "Purchase_"
			' alias that the first relation ends on. The empty end alias leaves the vendor table
			' unaliased, which lets the unaliased field in the predicate below bind to it.
			' JoinHint.None leaves the join type to the relation's default.
			relations.Add(PurchaseEntity.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The field at index 1 of vendorInstance is compared with Equal and no explicit value,
			' so the predicate uses that field's current value. A vendorInstance of Nothing raises
			' a NullReferenceException here, before any query runs. Example: with purchases
			' (currency A, vendor V1) and (currency B, vendor V2), passing V1 keeps only currency
			' A.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This overload prefetches but does not page. The paged overload of the same name
			' takes no prefetch path, so a caller cannot get both from one call.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table ServicePurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingVendorCollectionViaServicePurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "ServicePurchase_" must match the start alias of the next relation, so that both
			' joins run through one ServicePurchase table instance.
			relations.Add(CurrencyEntity.Relations.ServicePurchaseEntityUsingStrCurrencyId, "ServicePurchase_")
			' The start alias matches the one set above, so this join continues from the service
			' purchase rows. The empty end alias keeps the vendor table unaliased, matching the
			' unaliased predicate field.
			relations.Add(ServicePurchaseEntity.Relations.VendorEntityUsingStrVendorId, "ServicePurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The match uses the current value of field index 1 on vendorInstance. Vendors with no
			' service purchases produce no rows rather than an error.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages and prefetches nothing. With sortClauses set to Nothing, the
			' database picks the row order, so which currencies fall on a given page is not fixed
			' between calls.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table ServicePurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingVendorCollectionViaServicePurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The same alias chain as the paged overload: the ServicePurchase table is joined once
			' and referred to by "ServicePurchase_".
			relations.Add(CurrencyEntity.Relations.ServicePurchaseEntityUsingStrCurrencyId, "ServicePurchase_")
			' Reordering these two Add calls would make this relation start from an alias that has
			' not yet been introduced.
			relations.Add(ServicePurchaseEntity.Relations.VendorEntityUsingStrVendorId, "ServicePurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is taken from vendorInstance when the predicate is built, so changing the
			' vendor's field afterwards does not alter this query.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch path runs over whatever this filter returns. An empty result leaves
			' collectionToFill as it was.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseReturnEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "PurchaseReturn_" links this join to the next one; both relations must name the same
			' intermediate table instance.
			relations.Add(CurrencyEntity.Relations.PurchaseReturnEntityUsingStrCurrencyId, "PurchaseReturn_")
			' The vendor side is left unaliased so the predicate field, which carries no alias,
			' resolves to it.
			relations.Add(PurchaseReturnEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Currencies are selected through purchase returns whose vendor matches the current
			' value of field index 1 on vendorInstance. Nothing checks that vendorInstance is
			' really a vendor entity.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The paged variant. pageNumber and pageSize go straight to GetMulti, which also
			' receives maxNumberOfItemsToReturn, so both limits are passed together.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseReturnEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The alias chain matches the paged PurchaseReturn overload; the two differ only in
			' the last GetMulti call.
			relations.Add(CurrencyEntity.Relations.PurchaseReturnEntityUsingStrCurrencyId, "PurchaseReturn_")
			' This relation starts from "PurchaseReturn_", so it depends on the relation added
			' just above.
			relations.Add(PurchaseReturnEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' A vendorInstance of Nothing fails here with a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch variant; no paging arguments are passed.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseOrderEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "PurchaseOrder_" is the shared alias for the intermediate PurchaseOrder table in
			' both joins.
			relations.Add(CurrencyEntity.Relations.PurchaseOrderEntityUsingStrCurrencyId, "PurchaseOrder_")
			' Starting from "PurchaseOrder_" ties the vendor join to the same purchase order rows
			' that link to the currency.
			relations.Add(PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Only currencies that appear on purchase orders of this vendor pass. The match uses
			' the current value of field index 1 on vendorInstance.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages and does not prefetch. Without sortClauses, the contents of each
			' page depend on the database's row order.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseOrderEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The same alias as in the paged PurchaseOrder overload; the two must stay in step if
			' the relation changes.
			relations.Add(CurrencyEntity.Relations.PurchaseOrderEntityUsingStrCurrencyId, "PurchaseOrder_")
			' This Add must follow the first one, because its start alias is introduced there.
			relations.Add(PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from vendorInstance at this point, so the caller must set that field
			' before calling.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch path is applied to the filtered currencies, and no paging is applied.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseCostEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "PurchaseCost_" carries the PurchaseCost table from the currency join into the
			' vendor join.
			relations.Add(CurrencyEntity.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
			' The empty end alias leaves the vendor table unaliased for the predicate below.
			relations.Add(PurchaseCostEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The vendor is matched on the current value of field index 1. With no purchase costs
			' for that vendor, nothing is added to collectionToFill.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The paged variant; it takes no prefetch path.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseCostEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="vendorInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingVendorCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The alias must match the start alias on the next line, or the vendor join will not
			' run through these cost rows.
			relations.Add(CurrencyEntity.Relations.PurchaseCostEntityUsingStrCurrencyId, "PurchaseCost_")
			' This join continues from "PurchaseCost_" and therefore depends on the relation added
			' above.
			relations.Add(PurchaseCostEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' A vendorInstance of Nothing raises a NullReferenceException before the query.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch variant; no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="warehouseInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingWarehouseCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' Here the currencies are linked to a warehouse rather than a vendor, still through
			' the Purchase table under the alias "Purchase_".
			relations.Add(CurrencyEntity.Relations.PurchaseEntityUsingStrCurrencyId, "Purchase_")
			' The join runs from "Purchase_" to the warehouse on StrWarehouseId. The empty end
			' alias keeps the warehouse table unaliased for the predicate.
			relations.Add(PurchaseEntity.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The field at index 1 of warehouseInstance supplies the compared value. A
			' warehouseInstance of Nothing fails here.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages and does not prefetch. Page contents depend on sortClauses.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="warehouseInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingWarehouseCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' Same alias chain as the paged warehouse-via-purchase overload.
			relations.Add(CurrencyEntity.Relations.PurchaseEntityUsingStrCurrencyId, "Purchase_")
			' This Add must come second; its start alias is set by the relation above.
			relations.Add(PurchaseEntity.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Only purchases whose warehouse matches the current value of field index 1 on
			' warehouseInstance contribute currencies.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch variant, with no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table AssetPurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="warehouseInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingWarehouseCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "AssetPurchase_" is shared with the next relation so both joins use one
			' AssetPurchase table instance.
			relations.Add(CurrencyEntity.Relations.AssetPurchaseEntityUsingStrCurrencyId, "AssetPurchase_")
			' The warehouse side is left unaliased, matching the unaliased predicate field.
			relations.Add(AssetPurchaseEntity.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' A warehouse with no asset purchases yields no currencies rather than an error.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

			' The paged variant; it takes no prefetch path.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table AssetPurchaseEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="warehouseInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="prefetchPathToUse">The items to prefetch during the Get() action.</param>
		Public Function GetMultiUsingWarehouseCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' The same alias as in the paged AssetPurchase overload; keep the two in step.
			relations.Add(CurrencyEntity.Relations.AssetPurchaseEntityUsingStrCurrencyId, "AssetPurchase_")
			' This relation starts at "AssetPurchase_", so it must follow the relation above.
			relations.Add(AssetPurchaseEntity.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is read from warehouseInstance here; a value of Nothing raises a
			' NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch variant; it does not page.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)

		End Function

		''' <summary> M:N Related functionality. Gets a collection of CurrencyEntity objects, using a relation on the related table PurchaseReturnEntity. The
		''' resultset is returned in the collection object passed in as the first parameter to this method. They will be added to the collection, so
		''' if you want a fresh set, make sure the collectionobject is empty. </summary>
		''' <param name="containingTransaction">The IOW Transaction object to use for executing the query or Nothing</param>
		''' <param name="collectionToFill">Collection to fill with the resultset of the query.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects returned by the query. Ignored if 0.</param>
		''' <param name="sortClauses">The ORDER BY specification. Pass Nothing if no sorting is requested.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating new entity objects during the GET.</param>
		''' <param name="warehouseInstance">The related entity to satisfy the M:N relation.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingWarehouseCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' relationtype is M:N so we need an extra filter to join the specific targetType with the intermediate table. 
			Dim relations As RelationCollection = New RelationCollection()
			' "PurchaseReturn_" joins the currency to purchase returns, and the next relation
			' continues from that alias to the warehouse.
			relations.Add(CurrencyEntity.Relations.PurchaseReturnEntityUsingStrCurrencyId, "PurchaseReturn_")
			' The start alias matches the line above; the empty end alias leaves the warehouse
			' table unaliased for the predicate.
			relations.Add(PurchaseReturnEntity.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Currencies are kept only when a purchase return's warehouse matches the current
			' value of field index 1 on warehouseInstance.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages and does not prefetch. Without sortClauses, which currencies
			' land on each page is left to the database.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)

		End Function

#End Region

#End Region

	End Class
End Namespace
