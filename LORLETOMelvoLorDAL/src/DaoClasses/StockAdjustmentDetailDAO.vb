Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

namespace DaoClasses
	''' <summary>
	''' DAO class for the table "StockAdjustmentDetail". Will contain the SelectMulti overloads and friends, but is also the class which is used for user-defined queries.</summary>
	Public Class StockAdjustmentDetailDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' The parameterless constructor binds this DAO to the Access dynamic query engine, to
			' no inheritance hierarchy and to the StockAdjustmentDetail entity factory. The entity
			' name string must name the entity that the factory creates.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "StockAdjustmentDetailEntity", New StockAdjustmentDetailEntityFactory())
		End Sub

		''' <summary> CTor. Accepts an inheritance info provider, dynamic query engine to use, the inheritance hierarchy type in which this instance is used, the objectname of the lowest entity
		''' in the inheritance chain the entityfactory to use for creating new entity objects (partially) filled with an resultset row retrieved through this dao instance. It will be used
		''' in the perform-query methods of the DaoBase class</summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' This constructor is Friend, so only code in this assembly can supply a different
			' engine, hierarchy type or factory. The arguments go to DaoBase unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary> Performs the GetMulti query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="collectionToFill">Collection to fill with the entities retrieved by this operation.</param>
		''' <param name="maxNumberOfItemsToReturn">The desired maximum amount of items retrieved</param>
		''' <param name="sortClauses">The desired sort clauses which define the sort order of the items returned.</param>
		''' <param name="entityFactoryToUse">The entityFactory which should be used to create new entity objects which are going to be filled</param>
		''' <param name="Filter">Possible custom filter to apply together</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <param name="stockAdjustmentInstance">An instance of a StockAdjustment related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
			 Filter As IPredicateExpression, inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			' The factory is stored on the instance before the query because the base query
			' methods build the fetched entities from it. It stays set for later calls on this DAO
			' object.
			Me.EntityFactoryToUse = entityFactoryToUse
			dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentDetailEntity)
			' Both foreign key filters are optional. If both instances are Nothing the detail
			' lines are not limited by item or by adjustment.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(inventoryItemInstance, stockAdjustmentInstance, fieldsInResultset)
			If Filter IsNot Nothing Then
				' The caller's Filter is added with AND, so it can only narrow what the item and
				' adjustment filters select.
				selectFilter.AddWithAnd(Filter)
			End If
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in a new datatable all entities of type 'StockAdjustmentDetailEntity', using the relations specified in the parameter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="selectFilter">Predicate expression for use as filter (where clauses) in the query</param>
		''' <param name="relations">RelationCollection with the relations to walk to create a (inner) join clause spec.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This overload returns plain rows in a new DataTable. The relations given become
			' joins, so rows with no match on a joined table are left out.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

	#Region "Custom DAO code"


	#End Region


		''' <summary> Performs the delete query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <param name="stockAdjustmentInstance">An instance of a StockAdjustment related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <returns>the amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentDetailEntity)
			' If both instances are Nothing the filter is empty, so the delete is not limited to
			' any item or adjustment. The return value is the number of rows removed.
			dim selectFilter As IPredicateExpression = createFilterUsingForeignKeys(inventoryItemInstance, stockAdjustmentInstance, fieldsInResultset)
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function


		''' <summary> Performs the update query action/task directly on the persistent storage using the passed parameters.</summary>
		''' <param name="entityWithNewValues">Entity objects which holds the new values which need to be updated</param>
		''' <param name="containingTransaction">If an active transaction is needed for the execution of the query, supply it with this parameter, otherwise it will execute using a new connection to the persistent storage</param>
		''' <param name="inventoryItemInstance">An instance of a InventoryItem related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <param name="stockAdjustmentInstance">An instance of a StockAdjustment related to entities of type 'StockAdjustmentDetailEntity'</param>
		''' <returns>the amount of 'affected' or updated rows</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity) As Integer

			Dim fieldsInResultset As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentDetailEntity)
			' If both instances are Nothing the update is not limited to any item or adjustment.
			' Every matching row receives the values from entityWithNewValues.
			dim updateFilter as IPredicateExpression = createFilterUsingForeignKeys(inventoryItemInstance, stockAdjustmentInstance, fieldsInResultset)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, updateFilter)
		End Function

		''' <summary> Creates the connection to use to connect to the persistent storage.</summary>
		''' <param name="transactionToUse">The transaction to use.If not available, pass in Nothing</param>
		''' <returns>ready to use IDbConnection instance if transactionToUse is Nothing, otherwise transactionToUse.ConnectionToUse</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' A given transaction's connection is reused so the query takes part in that
			' transaction. Otherwise a new connection is made.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary> Creates a new DataAdapter object and returns it. Used by D-List specific overloads</summary>
		''' <returns>Ready to use DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is only needed by the DataTable overload.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary> Creates a predicate expression which should be used to create a relation between the fields of the relation of type m:1 between
		''' the entities InventoryItem and StockAdjustmentDetail</summary>
		''' <param name="inventoryItemInstance">InventoryItem instance to create a predicate for filtering StockAdjustmentDetail elements on</param>
		''' <param name="stockAdjustmentInstance">StockAdjustment instance to create a predicate for filtering StockAdjustmentDetail elements on</param>
		''' <param name="fieldsToReturn">The elementfields collection to create the predicate with</param>
		''' <returns>An IPredicateExpression instance, which is empty if inventoryItemInstance or stockAdjustmentInstance are null (that's possible) and filled if they're not null.</returns>
		Private Function createFilterUsingForeignKeys(inventoryItemInstance As IEntity, stockAdjustmentInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If inventoryItemInstance IsNot Nothing Then
				' The CType throws InvalidCastException if the instance is not an
				' InventoryItemEntity. Ordinal 4 refers to a position in the StockAdjustmentDetail
				' fields object and must follow any change in that order.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, (CType(inventoryItemInstance, InventoryItemEntity)).StrProductId))
			End If

			If stockAdjustmentInstance IsNot Nothing Then
				' PredicateExpression.Add joins this with AND. When both instances are given, a
				' line must match the item and the adjustment together. The CType throws if the
				' instance is not a StockAdjustmentEntity. Ordinal 1 is tied to the field order.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, (CType(stockAdjustmentInstance, StockAdjustmentEntity)).StrStockAdjustmentId))
			End If

			Return toReturn
		End Function

	End Class
End namespace
