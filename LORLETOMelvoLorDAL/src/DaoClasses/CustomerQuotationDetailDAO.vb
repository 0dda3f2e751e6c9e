Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
	''' <summary>DAO class for the Entity CustomerQuotationDetailEntity</summary>
	Public Class CustomerQuotationDetailDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Binds the Access dynamic query engine and no inheritance hierarchy, so this DAO
			' builds its SQL through the Access engine and creates entities through the detail
			' factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "CustomerQuotationDetailEntity", New CustomerQuotationDetailEntityFactory)
		End Sub

		''' <summary>CTor. Used for inheritance hierarchies</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine and
			' factory instead of the Access defaults.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Gets a fully filled collection of entities of type Entity and will return them as an EntityCollection instance.</summary>
		''' <param name="containingTransaction">The transaction the retrieval operation should run in. This can be a null reference</param>
		''' <param name="collectionToFill">collection which should be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="entityFactoryToUse">A factory of the type of the collection, which contains the knowledge how to create a new collection instance. If the EntityFactory property is set, you can pass null here instead.</param>
		''' <param name="Filter">Optional filter for the retrieval. Make sure the filter only targets entities of type Entity or subtypes thereof.</param>
		''' <param name="customerQuotationInstance">If the entity's StrCustomerQuotationId is set, and this function requires an instance for filtering or fetching, set CustomerQuotationInstance to this instance. If not required, you can pass null.</param>
		''' <param name="inventoryItemInstance">Same as CustomerQuotationInstance, but now for StrProductId</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal customerQuotationInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is set on the base rather than passed to the fetch, so it must be in
			' place before PerformGetMultiAction runs. Passing Nothing replaces a factory set
			' earlier on this instance.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationDetailEntity)
			' A quotation instance, an inventory item instance, or both may be given. Each one
			' that is Nothing adds no predicate.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(customerQuotationInstance, inventoryItemInstance, aSelectFields)
			' The caller's filter is joined with And, so it narrows the foreign-key match and
			' never widens it.
			If Filter IsNot Nothing Then
				aFilter.AddWithAnd(Filter)
			End If
			' A maxNumberOfItemsToReturn of 0 returns every matching detail line.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, aFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a DataTable the requested fields of the entity.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="selectFilter">Optional filter for the retrieval. Make sure the filter only targets entities of type CustomerQuotationDetailEntity or subtypes thereof.</param>
		''' <param name="relations">A collection of relations that are to be used to retrieve related data</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' No foreign-key predicates are added here. selectFilter and relations alone decide
			' the rows.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Deletes entities of type 'CustomerQuotationDetailEntity' filtered on the given related entities</summary>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be deleted. If there is no transaction involved, pass a null reference</param>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity to use as a filter for the CustomerQuotationDetailEntity to delete</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity to use as a filter for the CustomerQuotationDetailEntity to delete</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal customerQuotationInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer

			Dim aFilter As IPredicateExpression
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationDetailEntity)
			' With both instances Nothing, aFilter holds no predicates, so the delete is not
			' narrowed to one quotation or one item.
			aFilter = CreateFilterUsingForeignKeys(customerQuotationInstance, inventoryItemInstance, aSelectFields)
			Return MyBase.DeleteMulti(containingTransaction, aFilter)
		End Function

		''' <summary>Updates entities of type 'CustomerQuotationDetailEntity' directly in the database, filtered on the given related entities</summary>
		''' <param name="entityWithNewValues">Entity with the new values for the entities to update.</param>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be updated. If there is no transaction involved, pass a null reference</param>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity to use as a filter for the CustomerQuotationDetailEntity to update</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity to use as a filter for the CustomerQuotationDetailEntity to update</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal customerQuotationInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			' Filter on FK fields 
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationDetailEntity)
			' With both instances given, only lines that belong to that quotation and use that
			' item are updated. With neither given, no foreign key narrows the update.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(customerQuotationInstance, inventoryItemInstance, aSelectFields)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, aFilter)
		End Function

		''' <summary>Determines the connection to use based on the transaction to use. It's the transaction object or the projection connection.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function


		''' <summary>Creates a new DataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter, or Nothing</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to use as a filter, or Nothing</param>
		''' <param name="fieldsToReturn">IEntityFields implementation which forms the definition of the fieldset of the target entity.</param>
		''' <returns>A ready to use PredicateExpression based on the passed in foreign key value holders.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal customerQuotationInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' A new expression on every call, so the caller's Filter added in GetMulti never
			' carries over into a later call.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			If customerQuotationInstance IsNot Nothing Then
				' The index is a position in the detail line's field set and must follow any
				' change to the entity's field order. CType throws InvalidCastException when an
				' instance of another entity type is passed.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, CType(customerQuotationInstance, CustomerQuotationEntity).StrCustomerQuotationId))
			End If
			If inventoryItemInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(inventoryItemInstance, InventoryItemEntity).StrProductId))
			End If
			' Returned even when it holds no predicates, so callers can add to it without a
			' Nothing check.
			Return selectFilter
		End Function

	End Class
End Namespace
