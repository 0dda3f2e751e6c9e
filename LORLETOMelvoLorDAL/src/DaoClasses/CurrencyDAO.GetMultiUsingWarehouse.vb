Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace DaoClasses
Partial Public Class CurrencyDAO
	Inherits DaoBase

	''' <summary> Retrieves in the calling CurrencyCollection all Currency entities, using a relation of type 'm:1' with the related Multiple Warehouse  entity which point to the single Warehouse instance on the other side.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="warehouseInstance">Instance to filter on based on the related m:1 relation to Warehouse</param>
	''' <param name="prefetchPathToUse">The path and its subpaths to build by following the series of references skipped during GETMULTI query construction. This prefetch path will be the path which will be followed using prefetch.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingWarehouseCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' Retrieves the currencies used by purchase returns that point at one warehouse. Only
		' warehouseInstance narrows the rows; the rest is passed on unchanged.
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
		Dim relations As New RelationCollection
		' The PurchaseReturn side of this join is aliased "PurchaseReturn_". The next relation
		' must start from that same alias, or it would attach to a separate, unaliased
		' PurchaseReturn and the path from Currency to Warehouse would break.
		relations.Add(CurrencyEntityBase.Relations.PurchaseReturnEntityUsingStrCurrencyId, "PurchaseReturn_")
		' The Warehouse end keeps an empty alias because the filter field below comes straight
		' from warehouseInstance and carries no alias. Aliasing Warehouse here would leave the
		' predicate pointing at a table that is not part of the join.
		relations.Add(PurchaseReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		' No value is given, so the predicate compares against the current value of field 1 on
		' warehouseInstance. That field must hold a value. A Nothing instance throws
		' NullReferenceException here, before any query runs.
		filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

		' Passing the relations makes the base build the joins. Only currencies reached through a
		' matching purchase return come back, capped by maxNumberOfItemsToReturn.
		Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in the calling CurrencyCollection all Currency entities, using a relation of type 'm:1' with the related Multiple Warehouse  entity which point to the single Warehouse instance on the other side.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="warehouseInstance">Instance to filter on based on the related m:1 relation to Warehouse</param>
	''' <param name="pageNumber">Page number to retrieve, 1 based. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <param name="pageSize">Page size of the page to retrieve. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	Public Function GetMultiUsingWarehouseCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Same lookup as the purchase return version, but the path runs through PurchaseOrder and
		' the result is returned as one page.
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
		Dim relations As New RelationCollection
		relations.Add(CurrencyEntityBase.Relations.PurchaseOrderEntityUsingStrCurrencyId, "PurchaseOrder_")
		' The start alias must equal the "PurchaseOrder_" alias given above, and the Warehouse end
		' stays unaliased so the filter field binds to it.
		relations.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

		' pageNumber is 1 based. With 100 matching rows and pageSize 10, pages 1 to 10 exist.
		Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary> Retrieves in the calling CurrencyCollection all Currency entities, using a relation of type 'm:1' with the related Multiple Warehouse  entity which point to the single Warehouse instance on the other side.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="warehouseInstance">Instance to filter on based on the related m:1 relation to Warehouse</param>
	''' <param name="prefetchPathToUse">The path and its subpaths to build by following the series of references skipped during GETMULTI query construction. This prefetch path will be the path which will be followed using prefetch.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingWarehouseCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' Prefetch variant of the purchase order lookup. The joins and the filter on field 1 of
		' warehouseInstance must stay identical to the paged overload so both return the same
		' rows.
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
		Dim relations As New RelationCollection
		relations.Add(CurrencyEntityBase.Relations.PurchaseOrderEntityUsingStrCurrencyId, "PurchaseOrder_")
		relations.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))

		Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function




	Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
		' The transaction is handed on unchanged, so the choice of connection for it is made by
		' DbUtils. The other DAOs here use the same helper.
		Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End Function

	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		Return HelperClasses.DbUtils.CreateDataAdapter()
	End Function


End Class ' End Class
End Namespace
