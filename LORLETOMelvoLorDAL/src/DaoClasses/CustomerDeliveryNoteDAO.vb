Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for working with entities mapped to table 'CustomerDeliveryNote'. </summary>
	Public Class CustomerDeliveryNoteDAO
		Inherits DaoBase 
		
		''' <summary>CTor. </summary>
		Public Sub New()
			' InheritanceHierarchyType.None: CustomerDeliveryNoteEntity has no subtypes to
			' resolve. A new Access DynamicQueryEngine is created per DAO instance.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerDeliveryNoteEntity", New CustomerDeliveryNoteEntityFactory() )
		End Sub
		
		''' <summary>CTor for inheriting daos. If no inheritance is used, don't override this ctor but use the public one. </summary>
		''' <param name="inheritanceInfoProviderToUse">infoProvider to base on</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use for this type of entity</param>
		''' <param name="typeOfInheritance">type of inheritance this DAO has to do with in the given inheritance info provider</param>
		''' <param name="entityName">Name of the entity.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can supply another engine, factory or
			' hierarchy type.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves from the persistent storage the entities of type 'CustomerDeliveryNoteEntity' which match the given related entities and the extra filter, and puts them into collectionToFill.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset or entity will be unsorted when fetched from the persistent store.</param>
		''' <param name="entityFactoryToUse">Factory to create new, empty entity objects from</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="customerInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="warehouseInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of items on each page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal Filter As IPredicateExpression, _
					ByVal customerInstance As IEntity, _
					ByVal warehouseInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

			' The factory is stored on this DAO instance, not passed to the fetch, and the base
			' fetch builds entities with it.
			Me.EntityFactoryToUse = entityFactoryToUse

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)
			' Each instance left as Nothing contributes no predicate. With both Nothing, only
			' Filter, if given, restricts the result.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( customerInstance, warehouseInstance, fieldsToReturn )

			If Not Filter Is Nothing Then
				' The caller's Filter is AND-ed, so it can only narrow the foreign-key match. No
				' relations are passed to the fetch, so Filter should reference only
				' CustomerDeliveryNote fields.
				filterToUse.AddWithAnd( Filter )
			End If

			' Retrieve
			Return MyBase.PerformGetMultiAction( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, _
						sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize )

		End Function
		
		''' <summary>Retrieves from the database the resultset represented by an ADO.NET DataTable object. The DataTable will contain
		''' the rows defined through the selectFilter and the relations to other entities.<br/><br/>  After execution, the resultset can be found in the returned DataTable object. The
		''' resultset can optionally be sorted by using a sort clause. Paging is also supported and can be specified by pagesize and pagenumber, both
		''' 1-based.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset will be unsorted when fetched from the persistent store.</param>
		''' <param name="selectFilter">Predicate expression to filter the result set rows. If null, all rows will be retrieved.</param>
		''' <param name="relations">Relation collection to use to relate entities to each other, for joins.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of items on each page.</param>
		''' <returns>DataTable object with the requested resultset</returns>
		Public Overridable Overloads Function GetMultiAsDataTable( _
				   ByVal maxNumberOfItemsToReturn As Long, _
				   ByVal sortClauses As ISortExpression, _
				   ByVal selectFilter As IPredicate, _
				   ByVal relations As IRelationCollection, _
				   ByVal pageNumber As Integer, _
				   ByVal pageSize As Integer) As DataTable

			' No foreign-key filter and no entity factory apply here. The rows depend only on
			' selectFilter and relations.
			Return MyBase.PerformGetMultiAsDataTableAction( _
						maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize )

		End Function
		
		''' <summary>Retrieves from the persistent storage the entities of type 'CustomerDeliveryNoteEntity' which are related to entities of type 'InventoryItemEntity' through the relations of type 'CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId' and 'InventoryItemEntityUsingStrProductId'.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset or entity will be unsorted when fetched from the persistent store.</param>
		''' <param name="entityFactoryToUse">Factory to create new, empty entity objects from</param>
		''' <param name="inventoryItemInstance">IEntity related to the entities to return</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of items on each page.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal inventoryItemInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

			' get the fields
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)

			' create the relations to walk, starting with a new RelationCollection object
			Dim relationsToWalk As RelationCollection = new RelationCollection()
			' Joins the detail lines under the alias "CustomerDeliveryNoteDetail_". The next
			' relation must name this same alias as its start, so that both joins run through one
			' detail row.
			relationsToWalk.Add(CustomerDeliveryNoteEntity.Relations.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteDetail_")
			' The detail alias is the start of this join, and the InventoryItem end gets no alias
			' (String.Empty). That is why the unaliased predicate below binds to the inventory
			' item table. Renaming either alias alone breaks the chain.
			relationsToWalk.Add(CustomerDeliveryNoteDetailEntity.Relations.InventoryItemEntityUsingStrProductId, "CustomerDeliveryNoteDetail_", String.Empty, JoinHint.None)

			' create the filter, which will select Entities on the other end of the relations. 
			Dim filter As IPredicateExpression = new PredicateExpression()
			' No value is passed, so the predicate compares against the value currently held in
			' field 1 of inventoryItemInstance. inventoryItemInstance must not be Nothing, or
			' reading Fields throws a NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' Retrieve
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, pageNumber, pageSize)

		End Function 
		
		''' <summary>Retrieves from the persistent storage the entities of type 'CustomerDeliveryNoteEntity' which are related to entities of type 'InventoryItemEntity' through the relations of type 'CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId' and 'InventoryItemEntityUsingStrProductId'.<br/><br/>- Using prefetch path, so related entities will be fetched as well.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset or entity will be unsorted when fetched from the persistent store.</param>
		''' <param name="entityFactoryToUse">Factory to create new, empty entity objects from</param>
		''' <param name="inventoryItemInstance">IEntity related to the entities to return</param>
		''' <param name="prefetchPathToUse">Prefetch Path to walk for a graph</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiUsingInventoryItemCollectionViaCustomerDeliveryNoteDetail( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal inventoryItemInstance As IEntity, _
					 ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' get the fields
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)

			' create the relations to walk, starting with a new RelationCollection object
			Dim relationsToWalk As RelationCollection = new RelationCollection()
			' Same two-step join and aliases as the paged overload. Both overloads must change
			' together or they return different notes for the same item.
			relationsToWalk.Add(CustomerDeliveryNoteEntity.Relations.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteDetail_")
			' The InventoryItem end stays unaliased so that the predicate built from
			' inventoryItemInstance.Fields(1) matches it.
			relationsToWalk.Add(CustomerDeliveryNoteDetailEntity.Relations.InventoryItemEntityUsingStrProductId, "CustomerDeliveryNoteDetail_", String.Empty, JoinHint.None)

			' create the filter, which will select Entities on the other end of the relations. 
			Dim filter As IPredicateExpression = new PredicateExpression()
			' The value is taken from inventoryItemInstance as it is now, and a Nothing instance
			' throws here. This overload passes a prefetch path where the other passes paging, so
			' only maxNumberOfItemsToReturn caps the result.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' Retrieve
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToWalk, prefetchPathToUse)

		End Function 
		
		''' <summary>Removes all existing Entities of type 'CustomerDeliveryNoteEntity' from the persistent storage which match the given related entities.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="customerInstance">IEntity to use as a filter for the CustomerDeliveryNoteEntity objects to delete</param>
		''' <param name="warehouseInstance">IEntity to use as a filter for the CustomerDeliveryNoteEntity objects to delete</param>
		''' <returns>the amount of affected rows in the persistent store.</returns>
		Public Overloads Function DeleteMulti( _
					ByVal containingTransaction As ITransaction, _
					ByVal customerInstance As IEntity, _
					ByVal warehouseInstance As IEntity) As Integer

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)
			' A Nothing instance contributes no predicate. With both Nothing the filter is empty.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( customerInstance, warehouseInstance, fieldsToReturn )

			' An empty filter excludes no row, so calling this with both instances Nothing deletes
			' from the whole table. The result is 0 when nothing matches.
			Return MyBase.DeleteMulti( containingTransaction, filterToUse )

		End Function
		
		''' <summary>Updates in bulk all entities of type 'CustomerDeliveryNoteEntity' which match the given related entities with the values of the passed entity 'entityWithNewValues'.
		''' The affected rows in the database will be updated with the values found in the fields of the entity. (= multi field update)</summary>
		''' <param name="entityWithNewValues">entity which field values are to be used for the update. Only the fields which values are changed have to be marked as 'changed'</param>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="customerInstance">IEntity to use as a filter for the CustomerDeliveryNoteEntity objects to update</param>
		''' <param name="warehouseInstance">IEntity to use as a filter for the CustomerDeliveryNoteEntity objects to update</param>
		''' <returns>The amount of affected rows</returns>
		Public Overloads Function UpdateMulti( _
					ByVal entityWithNewValues As IEntity, _
					 ByVal containingTransaction As ITransaction, _
					ByVal customerInstance As IEntity, _
					ByVal warehouseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)
			' Same filter rules as DeleteMulti: only the instances that are not Nothing restrict
			' the update.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(customerInstance, warehouseInstance, fieldsToReturn)
			
			' With both instances Nothing, every row receives the changed fields of
			' entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function
		

		''' <summary>Determines the connection to use when executing an action. If a transaction object is passed in, the connection is obtained from it.</summary>
		''' <param name="transactionToUse">Transaction object to obtain connection from. All actions in a transaction will occur on the same connection.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' With a transaction, the connection comes from it, so every action in that
			' transaction shares one connection.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a live, ready to use DbDataAdapter object, usable for connecting to the database.</summary>
		''' <returns>A live, ready to use DbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Adds one equality predicate per related instance that is not Nothing, combined with AND.
		''' Indexes 4 and 8 are positions in CustomerDeliveryNoteEntity's field list and must track
		''' its field order. A shifted index silently filters on the wrong column.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys( _
							ByVal customerInstance As IEntity, _
							ByVal warehouseInstance As IEntity, _
							ByVal fieldsToReturn As IEntityFields) As IPredicateExpression

			Dim filterToUse As IPredicateExpression = New PredicateExpression()

			If Not (customerInstance Is Nothing) Then
				' CType throws InvalidCastException unless customerInstance is a CustomerEntity.
				' The key value is read at this point.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(customerInstance, CustomerEntity).StrCustomerId))
			End If
			If Not (warehouseInstance Is Nothing) Then
				' warehouseInstance must be a WarehouseEntity, or the cast throws.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(8), ComparisonOperator.Equal, CType(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If

			Return filterToUse
		End Function
		
	End Class
End Namespace
