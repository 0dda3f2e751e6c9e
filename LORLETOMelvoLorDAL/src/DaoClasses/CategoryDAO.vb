Option Strict Off
Option Explicit On

Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for entity: CategoryDAO<br/><br/></summary>
	Public Class CategoryDAO
		Inherits DaoBase


		Public Sub New()
			' Queries go through the Access query engine. InheritanceHierarchyType.None means no
			' subtypes are resolved. The entity name string and the factory must both refer to
			' CategoryEntity.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "CategoryEntity", New CategoryEntityFactory())
		End Sub

		''' <summary>CTor. Used by subclasses</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets a subclass supply its own engine, inheritance type, entity name and factory
			' instead of the fixed values used above.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves a resultset in an entity collection using an an optional filter. When no sort- or predicate expressions are specified all entities will be returned. Acts as an aggregator to be easier to use by the developer. </summary>
		''' <param name="selectFilter">the predicate expression to associate with the query ("WHERE")</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum amount of rows that should be returned; 0 means infinite</param>
		''' <param name="sortClauses">a valid ISortExpression instance which holds the sort clauses for the query, or null</param>
		''' <param name="relations">A RelationCollection object with the necessary relations needed to execute the query</param>
		''' <returns>the aggregate requested</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Returns plain rows in a DataTable, not entity objects, so no entity factory or
			' prefetch path applies. Any joins the filter needs must come in through relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn,sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>manufacturerInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingManufacturerCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CategoryEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Categories are reached through InventoryItem rows, so a category with no inventory
			' item can never match.
			relations.Add(CategoryEntityBase.Relations.InventoryItemEntityUsingStrProductCategory, "InventoryItem_")
			' Must start from the same "InventoryItem_" alias as the line above, so Manufacturer
			' is joined through those InventoryItem rows. The empty end alias leaves Manufacturer
			' unaliased, which the filter below targets.
			relations.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' No value is passed, so the predicate uses the current value of the manufacturer's
			' field at index 2. A Nothing manufacturerInstance throws before any query is sent.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))


			' Sorting, the row limit and paging are passed unchanged to the base call. This method
			' only adds the join and the filter.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>manufacturerInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingManufacturerCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CategoryEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join and alias rule as the paged overload. The prefetch path takes the place of
			' paging.
			relations.Add(CategoryEntityBase.Relations.InventoryItemEntityUsingStrProductCategory, "InventoryItem_")
			relations.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", String.Empty, JoinHint.None)


			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same filter as the paged overload, so the same rule on a Nothing
			' manufacturerInstance applies.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))


			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>unitOfMeasurementInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal unitOfMeasurementInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CategoryEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CategoryEntityBase.Relations.InventoryItemEntityUsingStrProductCategory, "InventoryItem_")
			' Same pattern through InventoryItem, ending at UnitOfMeasurement instead of
			' Manufacturer. The shared "InventoryItem_" alias ties both relations together.
			relations.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 2 here follows the unit-of-measurement entity's own field order, not the
			' manufacturer's. A Nothing instance throws.
			filter.Add(New FieldCompareValuePredicate(unitOfMeasurementInstance.Fields(2), ComparisonOperator.Equal))


			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>unitOfMeasurementInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal unitOfMeasurementInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CategoryEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CategoryEntityBase.Relations.InventoryItemEntityUsingStrProductCategory, "InventoryItem_")
			' Same join as the paged unit-of-measurement overload, with the prefetch path in place
			' of paging.
			relations.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, JoinHint.None)


			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(unitOfMeasurementInstance.Fields(2), ComparisonOperator.Equal))


			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Determines which connection to use based on the transaction passed in.</summary>
		''' <param name="transactionToUse">Transaction instance to use, or Nothing if no Transaction is to be used.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Delegated to DbUtils so the connection choice matches the other DAOs for the same
			' transaction.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates and returns a DbDataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter also comes from DbUtils, like the connection.
			Return DbUtils.CreateDataAdapter()
		End Function

	End Class
End Namespace
