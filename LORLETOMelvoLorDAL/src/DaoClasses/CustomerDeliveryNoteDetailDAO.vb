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
	''' <summary>DAO class for working with entities mapped to table 'CustomerDeliveryNoteDetail'. </summary>
	Public Class CustomerDeliveryNoteDetailDAO
		Inherits DaoBase 
		
		''' <summary>CTor. </summary>
		Public Sub New()
			' InheritanceHierarchyType.None: detail lines are handled as a standalone entity type,
			' each DAO with its own Access DynamicQueryEngine.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerDeliveryNoteDetailEntity", New CustomerDeliveryNoteDetailEntityFactory() )
		End Sub
		
		''' <summary>CTor for inheriting daos. If no inheritance is used, don't override this ctor but use the public one. </summary>
		''' <param name="inheritanceInfoProviderToUse">infoProvider to base on</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use for this type of entity</param>
		''' <param name="typeOfInheritance">type of inheritance this DAO has to do with in the given inheritance info provider</param>
		''' <param name="entityName">Name of the entity.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Friend, so only this assembly can construct the DAO with another engine, factory or
			' hierarchy type.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves from the persistent storage the entities of type 'CustomerDeliveryNoteDetailEntity' which match the given related entities and the extra filter, and puts them into collectionToFill.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset or entity will be unsorted when fetched from the persistent store.</param>
		''' <param name="entityFactoryToUse">Factory to create new, empty entity objects from</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="customerDeliveryNoteInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="inventoryItemInstance">IEntity to use as a filter for the resultset</param>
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
					ByVal customerDeliveryNoteInstance As IEntity, _
					ByVal inventoryItemInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

			' The factory is set on this DAO instance before the fetch, and the base class uses it
			' to build the fetched entities.
			Me.EntityFactoryToUse = entityFactoryToUse

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteDetailEntity)
			' Each instance left as Nothing adds no predicate, so passing only a note returns all
			' of that note's lines.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( customerDeliveryNoteInstance, inventoryItemInstance, fieldsToReturn )

			If Not Filter Is Nothing Then
				' The caller's Filter is AND-ed, so it can only narrow the result. No relations
				' reach the fetch, so Filter should use only CustomerDeliveryNoteDetail fields.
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

			' The foreign-key filter and entity factory are not used here. selectFilter and
			' relations alone decide the rows.
			Return MyBase.PerformGetMultiAsDataTableAction( _
						maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize )

		End Function
		
		''' <summary>Removes all existing Entities of type 'CustomerDeliveryNoteDetailEntity' from the persistent storage which match the given related entities.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="customerDeliveryNoteInstance">IEntity to use as a filter for the CustomerDeliveryNoteDetailEntity objects to delete</param>
		''' <param name="inventoryItemInstance">IEntity to use as a filter for the CustomerDeliveryNoteDetailEntity objects to delete</param>
		''' <returns>the amount of affected rows in the persistent store.</returns>
		Public Overloads Function DeleteMulti( _
					ByVal containingTransaction As ITransaction, _
					ByVal customerDeliveryNoteInstance As IEntity, _
					ByVal inventoryItemInstance As IEntity) As Integer

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteDetailEntity)
			' Example: only a CustomerDeliveryNoteEntity given deletes every line of that note,
			' while both given delete only that note's lines for that product.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( customerDeliveryNoteInstance, inventoryItemInstance, fieldsToReturn )

			' With both instances Nothing the filter is empty and no line is excluded. The result
			' is the number of lines removed, 0 if none match.
			Return MyBase.DeleteMulti( containingTransaction, filterToUse )

		End Function
		
		''' <summary>Updates in bulk all entities of type 'CustomerDeliveryNoteDetailEntity' which match the given related entities with the values of the passed entity 'entityWithNewValues'.
		''' The affected rows in the database will be updated with the values found in the fields of the entity. (= multi field update)</summary>
		''' <param name="entityWithNewValues">entity which field values are to be used for the update. Only the fields which values are changed have to be marked as 'changed'</param>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="customerDeliveryNoteInstance">IEntity to use as a filter for the CustomerDeliveryNoteDetailEntity objects to update</param>
		''' <param name="inventoryItemInstance">IEntity to use as a filter for the CustomerDeliveryNoteDetailEntity objects to update</param>
		''' <returns>The amount of affected rows</returns>
		Public Overloads Function UpdateMulti( _
					ByVal entityWithNewValues As IEntity, _
					 ByVal containingTransaction As ITransaction, _
					ByVal customerDeliveryNoteInstance As IEntity, _
					ByVal inventoryItemInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteDetailEntity)
			' Only the instances that are not Nothing restrict which lines are updated.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(customerDeliveryNoteInstance, inventoryItemInstance, fieldsToReturn)
			
			' With both instances Nothing, every line receives the changed fields of
			' entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function
		

		''' <summary>Determines the connection to use when executing an action. If a transaction object is passed in, the connection is obtained from it.</summary>
		''' <param name="transactionToUse">Transaction object to obtain connection from. All actions in a transaction will occur on the same connection.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a live, ready to use DbDataAdapter object, usable for connecting to the database.</summary>
		''' <returns>A live, ready to use DbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Builds an AND-combined equality filter on the detail's foreign-key fields. Indexes 1 and
		''' 4 are positions in CustomerDeliveryNoteDetailEntity's field list and must follow its
		''' field order.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys( _
							ByVal customerDeliveryNoteInstance As IEntity, _
							ByVal inventoryItemInstance As IEntity, _
							ByVal fieldsToReturn As IEntityFields) As IPredicateExpression

			Dim filterToUse As IPredicateExpression = New PredicateExpression()

			If Not (customerDeliveryNoteInstance Is Nothing) Then
				' CType throws InvalidCastException unless customerDeliveryNoteInstance is a
				' CustomerDeliveryNoteEntity.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, CType(customerDeliveryNoteInstance, CustomerDeliveryNoteEntity).StrCustomerDeliveryNoteId))
			End If
			If Not (inventoryItemInstance Is Nothing) Then
				' inventoryItemInstance must be an InventoryItemEntity, or the cast throws. Its
				' StrProductId is read at this point.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(inventoryItemInstance, InventoryItemEntity).StrProductId))
			End If

			Return filterToUse
		End Function
		
	End Class
End Namespace
