Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
	''' <summary>DAO class for the Entity CustomerQuotationEntity</summary>
	Public Class CustomerQuotationDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Binds the Access dynamic query engine and no inheritance hierarchy, so this DAO
			' builds its SQL through the Access engine and creates entities through the quotation
			' factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "CustomerQuotationEntity", New CustomerQuotationEntityFactory)
		End Sub

		''' <summary>CTor. Used for inheritance hierarchies</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine and
			' factory instead of the Access defaults bound by the public constructor.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Gets a fully filled collection of entities of type Entity and will return them as an EntityCollection instance.</summary>
		''' <param name="containingTransaction">The transaction the retrieval operation should run in. This can be a null reference</param>
		''' <param name="collectionToFill">collection which should be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="entityFactoryToUse">A factory of the type of the collection, which contains the knowledge how to create a new collection instance. If the EntityFactory property is set, you can pass null here instead.</param>
		''' <param name="Filter">Optional filter for the retrieval. Make sure the filter only targets entities of type Entity or subtypes thereof.</param>
		''' <param name="customerInstance">If the entity's StrCustomerId is set, and this function requires an instance for filtering or fetching, set CustomerInstance to this instance. If not required, you can pass null.</param>
		''' <param name="employeeInstance">Same as CustomerInstance, but now for StrEmployeeId</param>
		''' <param name="warehouseInstance">Same as CustomerInstance, but now for StrWarehouseId</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is set on the base rather than passed to the fetch, so it must be in
			' place before PerformGetMultiAction runs. Passing Nothing replaces any factory set
			' earlier on this instance.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
			' Each of customer, employee and warehouse that is Nothing adds no predicate. With all
			' three Nothing the filter starts empty.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(customerInstance, employeeInstance, warehouseInstance, aSelectFields)
			' The caller's filter is joined with And, so it can only narrow the foreign-key match.
			If Filter IsNot Nothing Then
				aFilter.AddWithAnd(Filter)
			End If
			' A maxNumberOfItemsToReturn of 0 returns every matching quotation. Otherwise the
			' limit, sorting and paging apply to aFilter's result.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, aFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a DataTable the requested fields of the entity.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="selectFilter">Optional filter for the retrieval. Make sure the filter only targets entities of type CustomerQuotationEntity or subtypes thereof.</param>
		''' <param name="relations">A collection of relations that are to be used to retrieve related data</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' No foreign-key predicates are added here. selectFilter and relations alone decide
			' the rows.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves entities of type 'CustomerQuotationEntity' using a relation of type 'CustomerQuotationDetailEntityUsingStrCustomerQuotationId' and 'InventoryItemEntityUsingStrProductId' (path), filtered on the given InventoryItemEntity.</summary>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be retrieved. If there is no transaction involved, pass a null reference</param>
		''' <param name="collectionToFill">EntityCollection, not typed, to fill with the entities which have to be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The sort order specification. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the entities to fill the collection with.</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to use as a filter for the entities to return</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaCustomerQuotationDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' create fields to return set 
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
			' create relations and add the relation objects to the relationcollection to get the related data. 
			Dim relations As New RelationCollection()
			' The first join goes from the quotation to its detail lines under the alias
			' "CustomerQuotationDetail_". The next relation names that same alias as its start,
			' which chains the inventory item join onto those aliased lines. Renaming one alias
			' without the other breaks the chain.
			relations.Add(CustomerQuotationEntityBase.Relations.CustomerQuotationDetailEntityUsingStrCustomerQuotationId, "CustomerQuotationDetail_")
			' The inventory item side gets String.Empty as its alias, so the predicate below,
			' built on the item's own unaliased field, targets this join.
			relations.Add(CustomerQuotationDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerQuotationDetail_", String.Empty, JoinHint.None)
			' Create the predicateexpression containing a filter on the related entity 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' inventoryItemInstance must not be Nothing, because its Fields are read with no
			' check. With no value argument, the predicate compares against the value currently
			' held in that field of the given instance, so that field must be filled before the
			' call.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' The filter and relations go to the base GetMulti. No predicates from
			' CreateFilterUsingForeignKeys are added on this path.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves entities of type 'CustomerQuotationEntity' using a relation of type 'CustomerQuotationDetailEntityUsingStrCustomerQuotationId' and 'InventoryItemEntityUsingStrProductId' (path), filtered on the given InventoryItemEntity.</summary>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be retrieved. If there is no transaction involved, pass a null reference</param>
		''' <param name="collectionToFill">EntityCollection, not typed, to fill with the entities which have to be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The sort order specification. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the entities to fill the collection with.</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to use as a filter for the entities to return</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaCustomerQuotationDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' create fields to return set 
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
			' create relations and add the relation objects to the relationcollection to get the related data. 
			Dim relations As New RelationCollection()
			' Same join chain and aliases as the paged overload. Keep the two in step.
			relations.Add(CustomerQuotationEntityBase.Relations.CustomerQuotationDetailEntityUsingStrCustomerQuotationId, "CustomerQuotationDetail_")
			relations.Add(CustomerQuotationDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerQuotationDetail_", String.Empty, JoinHint.None)
			' Create the predicateexpression containing a filter on the related entity 
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition as the paged overload: a non-Nothing instance whose field at this
			' position holds the value to match.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' This overload fetches the graph named by prefetchPathToUse instead of paging. A
			' limit of 0 returns all matches.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes entities of type 'CustomerQuotationEntity' filtered on the given related entities</summary>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be deleted. If there is no transaction involved, pass a null reference</param>
		''' <param name="customerInstance">CustomerEntity to use as a filter for the CustomerQuotationEntity to delete</param>
		''' <param name="employeeInstance">EmployeeEntity to use as a filter for the CustomerQuotationEntity to delete</param>
		''' <param name="warehouseInstance">WarehouseEntity to use as a filter for the CustomerQuotationEntity to delete</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer

			Dim aFilter As IPredicateExpression
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
			' With every instance Nothing, aFilter holds no predicates, so the delete is not
			' narrowed by any foreign key.
			aFilter = CreateFilterUsingForeignKeys(customerInstance, employeeInstance, warehouseInstance, aSelectFields)
			Return MyBase.DeleteMulti(containingTransaction, aFilter)
		End Function

		''' <summary>Updates entities of type 'CustomerQuotationEntity' directly in the database, filtered on the given related entities</summary>
		''' <param name="entityWithNewValues">Entity with the new values for the entities to update.</param>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be updated. If there is no transaction involved, pass a null reference</param>
		''' <param name="customerInstance">CustomerEntity to use as a filter for the CustomerQuotationEntity to update</param>
		''' <param name="employeeInstance">EmployeeEntity to use as a filter for the CustomerQuotationEntity to update</param>
		''' <param name="warehouseInstance">WarehouseEntity to use as a filter for the CustomerQuotationEntity to update</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			' Filter on FK fields 
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
			' As with the delete, the instances given are combined with And, and passing none
			' leaves the update not narrowed by any foreign key.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(customerInstance, employeeInstance, warehouseInstance, aSelectFields)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, aFilter)
		End Function

		''' <summary>Determines the connection to use based on the transaction to use. It's the transaction object or the projection connection.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils; this DAO adds no rule of its own.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function


		''' <summary>Creates a new DataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter, or Nothing</param>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter, or Nothing</param>
		''' <param name="warehouseInstance">WarehouseEntity instance to use as a filter, or Nothing</param>
		''' <param name="fieldsToReturn">IEntityFields implementation which forms the definition of the fieldset of the target entity.</param>
		''' <returns>A ready to use PredicateExpression based on the passed in foreign key value holders.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal customerInstance As IEntity, ByVal employeeInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' A new expression on every call, so the caller's Filter added in GetMulti never
			' carries over into a later call.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Each non-Nothing instance adds one equality predicate, joined with And. A quotation
			' must match every instance given.
			If customerInstance IsNot Nothing Then
				' The index is a position in the quotation's field set and must follow any change
				' to the entity's field order. CType throws InvalidCastException when an instance
				' of another entity type is passed.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, CType(customerInstance, CustomerEntity).StrCustomerId))
			End If
			If employeeInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(16), ComparisonOperator.Equal, CType(employeeInstance, EmployeeEntity).StrEmployeeId))
			End If
			If warehouseInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(9), ComparisonOperator.Equal, CType(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If
			' Returned even when it holds no predicates, so callers can add to it without a
			' Nothing check.
			Return selectFilter
		End Function

		#Region "Included code"

		#End Region

	End Class
End Namespace
