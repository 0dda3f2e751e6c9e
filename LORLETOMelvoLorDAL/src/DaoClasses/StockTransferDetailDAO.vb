Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

	''' <summary>
	''' Data Access Object class for fetching and saving entities of type 'StockTransferDetail'. 
	''' </summary>
	Public Class StockTransferDetailDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' Uses the Access query engine with no inheritance hierarchy. The entity name string
			' and the factory must both refer to StockTransferDetail.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "StockTransferDetailEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.StockTransferDetailEntityFactory())
		End Sub

		''' <summary>
		''' CTor, using the specified parameters, being a concrete inheritance super entity factory and the inherit HierarchyType.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine or
			' factory, for example from a derived DAO.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves multiple entities, with the filter given specified or all entities of the type specified if no filter is specified.</summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type. Object has to contain a physical connection to a database.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0, all items will be returned.</param>
		''' <param name="sortClauses">Sort clauses to sort the  resultset.</param>
		''' <param name="entityFactoryToUse">Factory to use to produce a single entity to add to the collection. </param>
		''' <param name="Filter">predicate expression used as the where clause</param>
		''' <param name="inventoryItemInstance">foreign key instance relating to field: "InventoryItem" - default value is NULL.</param>
		''' <param name="stockTransferInstance">foreign key instance relating to field: "StockTransfer" - default value is NULL.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, stockTransferInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' Assigned before the fetch so the rows are built by the caller's factory, not the one
			' given to the constructor.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferDetailEntity)
			' A Nothing instance adds no predicate. With both Nothing, the filter starts empty and
			' only the caller's Filter, if any, narrows the result.
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, stockTransferInstance, _fields)
			If Filter IsNot Nothing Then
				' The caller's filter is ANDed onto the foreign-key predicates, so it can only
				' narrow the result, never widen it.
				_filter.AddWithAnd(Filter)
			End If
			' No relations are passed, so Filter must only reference fields of this entity. A
			' predicate on another table has no join to rely on.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, _filter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Creates the datatable for the entity and creates a predicate expression to filter out the entities to load. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the query result.</param>
		''' <param name="selectFilter">predicate expression which should be used as the where clause.</param>
		''' <param name="relations">The set of relations to walk to construct the required JOINs.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Passes straight through to the base. It returns rows in a DataTable rather than
			' entities, and unlike GetMulti it adds no foreign-key filter of its own.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Deletes entities, using the filter given.</summary>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type.</param>
		''' <param name="inventoryItemInstance">foreign key instance relating to field: "InventoryItem" - default value is NULL.</param>
		''' <param name="stockTransferInstance">foreign key instance relating to field: "StockTransfer" - default value is NULL.</param>
		''' <returns>the amount of entities deleted</returns>
		Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, stockTransferInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer

			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferDetailEntity)
			' Only the foreign-key instances narrow the delete. With both Nothing no predicate is
			' added, so nothing limits it to one item or one transfer.
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, stockTransferInstance, _fields)
			Return MyBase.DeleteMulti(containingTransaction, _filter)

		End Function

		''' <summary>Updates entities by a single foreign key field using the filter given.</summary>
		''' <param name="entityWithNewValues">Entity with the new values.</param>
		''' <param name="containingTransaction">A transaction object which is used to execute the query. containingTransaction.StorageProviderInstance is used to get a proper starting object for the specified entity type.</param>
		''' <param name="inventoryItemInstance">foreign key instance relating to field: "InventoryItem" - default value is NULL.</param>
		''' <param name="stockTransferInstance">foreign key instance relating to field: "StockTransfer" - default value is NULL.</param>
		''' <returns>the amount of entities updated</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, stockTransferInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim _fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferDetailEntity)
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, stockTransferInstance, _fields)
			' Every row matching the foreign-key filter receives the values of
			' entityWithNewValues. As with DeleteMulti, Nothing for both instances leaves the
			' filter without predicates.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, _filter)
		End Function


		''' <summary>
		''' Both hooks delegate to DbUtils, as in every DAO here, so connection and adapter
		''' selection is kept in one place.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Builds an AND of equality predicates, one per non-Nothing instance. The fields come from
		''' fieldsToReturn, so they belong to StockTransferDetail.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, stockTransferInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim _filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()

			If (inventoryItemInstance IsNot Nothing) Then
				' The detail's StrProductId is matched against the item's StrProductId. The
				' instance must be an InventoryItemEntity or the cast throws InvalidCastException.
				_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(StockTransferDetailFieldIndex.StrProductId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(CType(inventoryItemInstance, InventoryItemEntity).StrProductId, String)))
			End If
			If (stockTransferInstance IsNot Nothing) Then
				' StrStockTransferId is matched against the parent's StrStockTransferId. Passing any entity
				' other than a StockTransferEntity throws on the cast.
				_filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(StockTransferDetailFieldIndex.StrStockTransferId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(CType(stockTransferInstance, StockTransferEntity).StrStockTransferId, String)))
			End If

			Return _filter
		End Function

	End Class
End Namespace
