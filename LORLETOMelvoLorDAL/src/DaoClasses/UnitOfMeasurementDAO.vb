Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>DAO class for the UnitOfMeasurement Entity</summary>
	Public Class UnitOfMeasurementDAO
		Inherits DaoBase

		''' <summary>CTor.</summary>
		Public Sub New() 
			' Each instance creates its own Access query engine. InheritanceHierarchyType.None
			' means there are no subtypes to resolve while fetching.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "UnitOfMeasurementEntity", new UnitOfMeasurementEntityFactory())
		End Sub


		''' <summary>CTor. To be called from derived DAO classes</summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider object to use during this DAO object's lifetime.</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use</param>
		''' <param name="typeOfInheritance">Type of inheritance</param>
		''' <param name="entityName">Name of the Entity to use</param>
		''' <param name="entityFactory">Factory for creating new entity objects</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can supply a different engine, inheritance
			' provider or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Queries the database directly without building a resultset.</summary>
		Public Overridable Shadows Function GetMultiAsDataTable( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Shadows hides the base member by name, so a call through a DaoBase reference does
			' not reach this method.
			return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fills the given collection with the entities related to the given CategoryEntity via InventoryItem.</summary>
		''' <param name="containingTransaction">The transaction the entity fetch logic will participate in.</param>
		''' <param name="collectionToFill">Collection to fill with the entities</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return by this query, use 0 or a value smaller than 1 to get all entities.</param>
		''' <param name="sortClauses">The clauses which will be used to sort the resultset</param>
		''' <param name="entityFactoryToUse">Factory used to create the entity objects when materializing database data.</param>
		''' <param name="categoryInstance">Instance to resolve the related entities for.</param>
		''' <param name="pageNumber">Page to get.</param>
		''' <param name="pageSize">The pagesize for a page.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiUsingCategoryCollectionViaInventoryItem(containingTransaction as ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn as Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, categoryInstance as IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fieldsToReturn as IEntityFields
			fieldsToReturn = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UnitOfMeasurementEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' "InventoryItem_" names the InventoryItem side of this join. The next join must start
			' from the same alias so that both joins go through one InventoryItem set. Changing
			' one string without the other breaks the chain.
			relations.Add(UnitOfMeasurementEntityBase.Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "InventoryItem_")
			' Category gets no alias of its own and the default join hint.
			relations.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", string.Empty, JoinHint.None)

			Dim selectFilter as IPredicateExpression
			selectFilter = new PredicateExpression()
			' Fields(2) is picked by position, the third field of categoryInstance. With no value
			' given, the predicate compares against that field's current value. A Nothing
			' categoryInstance throws NullReferenceException here, before any query runs.
			selectFilter.Add(new FieldCompareValuePredicate(categoryInstance.Fields(2), ComparisonOperator.Equal))

			' This overload pages the result but takes no prefetch path. The next overload does
			' the reverse.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fills the given collection with the entities related to the given CategoryEntity via InventoryItem.</summary>
		''' <param name="containingTransaction">The transaction the entity fetch logic will participate in.</param>
		''' <param name="collectionToFill">Collection to fill with the entities</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return by this query, use 0 or a value smaller than 1 to get all entities.</param>
		''' <param name="sortClauses">The clauses which will be used to sort the resultset</param>
		''' <param name="entityFactoryToUse">Factory used to create the entity objects when materializing database data.</param>
		''' <param name="categoryInstance">Instance to resolve the related entities for.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiUsingCategoryCollectionViaInventoryItem(containingTransaction as ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn as Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, categoryInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Dim fieldsToReturn as IEntityFields
			fieldsToReturn = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UnitOfMeasurementEntity)
			Dim relations as RelationCollection = New RelationCollection()
			relations.Add(UnitOfMeasurementEntityBase.Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "InventoryItem_")
			' Keep this alias chain the same as in the paging overload.
			relations.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", string.Empty, JoinHint.None)

			Dim selectFilter as IPredicateExpression
			selectFilter = new PredicateExpression()
			' Same positional field and the same Nothing behaviour as the paging overload.
			selectFilter.Add(new FieldCompareValuePredicate(categoryInstance.Fields(2), ComparisonOperator.Equal))

			' No paging here. Related entities are loaded through prefetchPathToUse instead.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Fills the given collection with the entities related to the given ManufacturerEntity via InventoryItem.</summary>
		''' <param name="containingTransaction">The transaction the entity fetch logic will participate in.</param>
		''' <param name="collectionToFill">Collection to fill with the entities</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return by this query, use 0 or a value smaller than 1 to get all entities.</param>
		''' <param name="sortClauses">The clauses which will be used to sort the resultset</param>
		''' <param name="entityFactoryToUse">Factory used to create the entity objects when materializing database data.</param>
		''' <param name="manufacturerInstance">Instance to resolve the related entities for.</param>
		''' <param name="pageNumber">Page to get.</param>
		''' <param name="pageSize">The pagesize for a page.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiUsingManufacturerCollectionViaInventoryItem(containingTransaction as ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn as Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, manufacturerInstance as IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fieldsToReturn as IEntityFields
			fieldsToReturn = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UnitOfMeasurementEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' "InventoryItem_" is reused by the next join, so the two strings must stay equal for
			' the joins to connect.
			relations.Add(UnitOfMeasurementEntityBase.Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "InventoryItem_")
			' This goes from InventoryItem to Manufacturer, not to Category, with no alias and the
			' default join hint.
			relations.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", string.Empty, JoinHint.None)

			Dim selectFilter as IPredicateExpression
			selectFilter = new PredicateExpression()
			' Fields(2) of manufacturerInstance is chosen by position and compared against its
			' current value. A Nothing instance throws NullReferenceException before any query
			' runs.
			selectFilter.Add(new FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))

			' Paged, with no prefetch path. The next overload takes a prefetch path but no paging.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fills the given collection with the entities related to the given ManufacturerEntity via InventoryItem.</summary>
		''' <param name="containingTransaction">The transaction the entity fetch logic will participate in.</param>
		''' <param name="collectionToFill">Collection to fill with the entities</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return by this query, use 0 or a value smaller than 1 to get all entities.</param>
		''' <param name="sortClauses">The clauses which will be used to sort the resultset</param>
		''' <param name="entityFactoryToUse">Factory used to create the entity objects when materializing database data.</param>
		''' <param name="manufacturerInstance">Instance to resolve the related entities for.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiUsingManufacturerCollectionViaInventoryItem(containingTransaction as ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn as Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, manufacturerInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Dim fieldsToReturn as IEntityFields
			fieldsToReturn = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UnitOfMeasurementEntity)
			Dim relations as RelationCollection = New RelationCollection()
			relations.Add(UnitOfMeasurementEntityBase.Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "InventoryItem_")
			' Keep this alias chain the same as in the paging Manufacturer overload.
			relations.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", string.Empty, JoinHint.None)

			Dim selectFilter as IPredicateExpression
			selectFilter = new PredicateExpression()
			' Same positional field and the same Nothing behaviour as the paging overload.
			selectFilter.Add(new FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))

			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		#Region "Custom DAO code"
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connections come from DbUtils. The transaction is passed on unchanged.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Adapter creation is kept in DbUtils, next to connection creation.
			return DbUtils.CreateDataAdapter()
		End Function
		#End Region

	End Class
End Namespace
