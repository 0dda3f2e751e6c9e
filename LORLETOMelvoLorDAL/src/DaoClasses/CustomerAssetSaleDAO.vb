Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace DaoClasses
''' <summary>
''' Data access for CustomerAssetSale rows, with queries built by the Access dynamic query engine.
''' Lookups, deletes and updates by related CashAccount, Customer, Employee or Warehouse all share
''' the one foreign-key filter builder below.
''' </summary>
Public Class CustomerAssetSaleDAO
	Inherits DaoBase

	Public Sub New()
		' InheritanceHierarchyType.None fetches CustomerAssetSale as a single entity type with no
		' subtypes to resolve. The factory given here is the default, and GetMulti may replace it.
		MyBase.New(HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "CustomerAssetSaleEntity", New FactoryClasses.CustomerAssetSaleEntityFactory())
	End Sub

	''' <summary>
	''' Lets code in the same assembly supply another inheritance provider, query engine or factory
	''' instead of the Access defaults.
	''' </summary>
	Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub

	''' <summary> Retrieves in the given collection the entities of type CustomerAssetSaleEntity</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="Filter">Extra filter to limit the resultset, can be null. </param>
	''' <param name="cashAccountInstance">Instance to filter on based on a m:1 relation to CashAccount</param>
	''' <param name="customerInstance">Instance to filter on based on a m:1 relation to Customer</param>
	''' <param name="employeeInstance">Instance to filter on based on a m:1 relation to Employee</param>
	''' <param name="warehouseInstance">Instance to filter on based on a m:1 relation to Warehouse</param>
	''' <param name="pageNumber">Page number to retrieve, 1 based. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <param name="pageSize">Page size of the page to retrieve. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' The factory is stored on the DAO rather than passed per call, so it stays in effect for
		' later fetches on this instance until replaced. It is set before the fetch so the rows
		' are built with it.
		MyBase.EntityFactoryToUse = entityFactoryToUse
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		' Foreign-key predicates come first, and the caller's Filter is then joined with AND, so
		' it can only narrow the result. If every instance and Filter are Nothing, no condition is
		' added and all rows come back, subject to the cap and paging.
		Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)
		If Not Filter Is Nothing Then
			filterToUse.AddWithAnd(Filter)
		End If
		' pageNumber is 1 based. With 100 matching rows and pageSize 10, pages 1 to 10 exist.
		Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

	''' <summary> Retrieves in the given collection a projection of a set of fields into a datatable. Projection will take place according to the parameter fieldsToReturn, which colums are added to the user-specified projection. The definition of the projection data columns are specified in resultFieldList. Using this method rather than GetMulti will take an approach of loading and projecting fields of related entities into the passed collection rather than load the graphs of those related entities in full into the collection.</summary>
	''' <param name="selectFilter">The filter on sub-levels of related entities to apply when loading and projecting the fields into the collection. An example of this is to do something like [CollectionOnFather.ProjectionDataField] = 5. </param>
	''' <param name="relations">The relations to walk to get to get the related fields to project so the relations from the Father entity to relatedentity.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified. Only fields mentioned in the ResultFields or part of the fields to return in the full entity field vector can be used for sorting. Use expressions to define a mapping or expression for a field in ResultFields or the full entity field vector.</param>
	''' <returns>a datatable with the result, filled with the data requested.</returns>
	Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		' Returns plain rows in a DataTable instead of entities. The relations argument lets
		' selectFilter refer to fields of related entities.
		Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function

	''' <summary> Retrieves in the calling CustomerAssetSaleCollection all CustomerAssetSale entities, using a relation of type 'm:1' with the related Multiple CustomerAssetSaleDetail  entity which point to the single Asset instance on the other side.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="assetInstance">Instance to filter on based on the related m:1 relation to Asset</param>
	''' <param name="pageNumber">Page number to retrieve, 1 based. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <param name="pageSize">Page size of the page to retrieve. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		Dim relations As New RelationCollection
		' The join goes from sale to detail line through the sale id, with the detail side aliased
		' "CustomerAssetSaleDetail_". The detail-to-Asset join below must start from that same
		' alias to continue the path.
		relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleDetail_")
		' The Asset end is left unaliased so the filter field taken from assetInstance, which
		' carries no alias, binds to it.
		relations.Add(CustomerAssetSaleDetailEntityBase.Relations.AssetEntityUsingStrAssetId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		' Compares against the current value of field 1 on assetInstance. A Nothing instance
		' throws NullReferenceException before querying. A sale matches when any of its detail
		' lines references that asset.
		filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(1), ComparisonOperator.Equal))

		Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary> Retrieves in the calling CustomerAssetSaleCollection all CustomerAssetSale entities, using a relation of type 'm:1' with the related Multiple CustomerAssetSaleDetail  entity which point to the single Asset instance on the other side.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="assetInstance">Instance to filter on based on the related m:1 relation to Asset</param>
	''' <param name="prefetchPathToUse">The path and its subpaths to build by following the series of references skipped during GETMULTI query construction. This prefetch path will be the path which will be followed using prefetch.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		Dim relations As New RelationCollection
		relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleDetail_")
		relations.Add(CustomerAssetSaleDetailEntityBase.Relations.AssetEntityUsingStrAssetId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		' Must stay the same filter as the paged overload so the prefetch and paged variants
		' select the same sales.
		filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(1), ComparisonOperator.Equal))

		Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

	''' <summary> Deletes from the persistent storage all CustomerAssetSale entities which have a 'm:1' related Multiple CashAccount  entity relation refering to a Single CashAccount  entity (by the supplied instance) or are related to a Multiple Customer  entity which points to the single Customer, Multiple Employee entities which points to the single Employee or Multiple Warehouse entities which points to the single Warehouse.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="cashAccountInstance">Instance to filter on based on the related m:1 relation to CashAccount</param>
	''' <param name="customerInstance">Instance to filter on based on the related m:1 relation to Customer</param>
	''' <param name="employeeInstance">Instance to filter on based on the related m:1 relation to Employee</param>
	''' <param name="warehouseInstance">Instance to filter on based on the related m:1 relation to Warehouse</param>
	''' <returns>Amount of affected rows by the query.</returns>
	Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
		Dim filter As IPredicateExpression
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		' Uses the same filter as the lookups. If every instance is Nothing the filter holds no
		' predicates, so nothing limits which rows are deleted, and at least one instance is
		' needed to narrow it. Returns the number of rows removed.
		filter = Me.CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)

		Return MyBase.DeleteMulti(containingTransaction, filter)
	End Function


	''' <summary> Updates all CustomerAssetSale entities which have a 'm:1' related Multiple CashAccount  entity relation refering to a Single CashAccount  entity (by the supplied instance) or are related to a Multiple Customer  entity which points to the single Customer, Multiple Employee entities which points to the single Employee or Multiple Warehouse entities which points to the single Warehouse, with the values of the supplied entity.</summary>
	''' <param name="entityWithNewValues">Entity which holds the new values for the entities to update.</param>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="cashAccountInstance">Instance to filter on based on the related m:1 relation to CashAccount</param>
	''' <param name="customerInstance">Instance to filter on based on the related m:1 relation to Customer</param>
	''' <param name="employeeInstance">Instance to filter on based on the related m:1 relation to Employee</param>
	''' <param name="warehouseInstance">Instance to filter on based on the related m:1 relation to Warehouse</param>
	''' <returns>Amount of affected rows by the query.</returns>
	Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		' Uses the same filter as DeleteMulti, with the same result when all instances are
		' Nothing. Each matched row is updated from entityWithNewValues, and the count of affected
		' rows is returned.
		Dim filter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)

		Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
	End Function

	''' <summary> Creates the filter using the supplied relationvalues, so the update/delete filter is formed to filter out entities which are related to the supplied entities trough the FK fields in the passed in relatedEntity</summary>
	''' <param name="cashAccountInstance">Instance to filter on based on a m:1 relation to CashAccount</param>
	''' <param name="customerInstance">Instance to filter on based on a m:1 relation to Customer</param>
	''' <param name="employeeInstance">Instance to filter on based on a m:1 relation to Employee</param>
	''' <param name="warehouseInstance">Instance to filter on based on a m:1 relation to Warehouse</param>
	''' <param name="fieldsToReturn">The baseline of fields to use in the update/delete statement. From these fields the relation field is chosen to create the filter.</param>
	''' <returns>a filter for delete/update queries which filter out entities which are posibly related to the suplied entitys trough FK fields. </returns>
	Private Function CreateFilterUsingForeignKeys(ByVal cashAccountInstance As IEntity, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
		' Each non-Nothing instance adds one equality predicate, and Add joins them with AND, so a
		' row must match every instance given. For example, customer C1 with warehouse W1 matches
		' only sales of C1 from W1, and a sale of C1 from W2 is excluded.
		Dim toReturn As IPredicateExpression = New PredicateExpression()
		If Not cashAccountInstance Is Nothing Then
			' The numbers are positions in the passed CustomerAssetSale field set and must follow
			' that entity's field order, or the id is compared with the wrong column. DirectCast
			' needs a CashAccountEntity, and any other IEntity throws InvalidCastException. The
			' same holds for each instance below.
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, DirectCast(cashAccountInstance, CashAccountEntity).StrCashAccountId))
		End If
		If Not customerInstance Is Nothing Then
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(7), ComparisonOperator.Equal, DirectCast(customerInstance, CustomerEntity).StrCustomerId))
		End If
		If Not employeeInstance Is Nothing Then
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(24), ComparisonOperator.Equal, DirectCast(employeeInstance, EmployeeEntity).StrEmployeeId))
		End If
		If Not warehouseInstance Is Nothing Then
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(11), ComparisonOperator.Equal, DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))
		End If

		Return toReturn
	End Function


	Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
		' The transaction is handed on unchanged, so the choice of connection for it is made by
		' DbUtils.
		Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End Function

	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		Return HelperClasses.DbUtils.CreateDataAdapter()
	End Function

End Class ' End Class
End Namespace
