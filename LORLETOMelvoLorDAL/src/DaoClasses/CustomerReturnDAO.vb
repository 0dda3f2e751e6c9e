Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
    ''' <summary>
    ''' Implements the generic Data Access logic for the entity's table for the CustomerReturnEntity object
    ''' </summary>
	Public Class CustomerReturnDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The entity name string and the factory must both name CustomerReturnEntity.
			' InheritanceHierarchyType.None places the entity in no inheritance hierarchy.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerReturnEntity", New FactoryClasses.CustomerReturnEntityFactory() )
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>Allows descendee DAOs to specify a different inheritanceInfoProvider, inheritance hierarchy type and typename</remarks>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory )
		End Sub
		
#Region "Generated DAO code: GetMulti()"

		''' <summary>Retrieves all entities directly or indirectly related to the passed in parameters via a foreign key relation</summary>
		''' <param name="containingTransaction">Transaction object isolating all actions inside.</param>
		''' <param name="collectionToFill">Collection to fill with the fetched entities.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">the factory to use to produce the entity objects to add to the collection</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="customerInstance">The customerInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="warehouseInstance">The warehouseInstance which has to be related to the resultset which will be returned by this method</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression, ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory stays set on this DAO instance after the call returns and applies to
			' later fetches through it.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
			' A customer or warehouse left as Nothing adds no test. With both Nothing there is no
			' foreign-key restriction at all.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(customerInstance, warehouseInstance, fields)

			' The caller's filter is joined with AND, so it narrows the foreign-key match and
			' cannot widen it.
			If filter IsNot Nothing Then filterToUse.AddWithAnd(filter)

			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an aggregate way all entities which match the filter specified</summary>
		''' <param name="selectFilter">The filter to apply.</param>
    Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
      ' No foreign-key filter applies here. Only selectFilter and relations limit the rows.
      Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations,pageNumber, pageSize)
		End Function

#End Region

#Region "Generated DAO code: GetMultiUsingInventoryItemCollectionViaCustomerReturnDetail()"
	''' <summary>Retrieves all entities directly or indirectly related to the passed in parameters via a relation over an intermediate (cross-reference) table</summary>
	''' <param name="containingTransaction">Transaction object isolating all actions inside.</param>
	''' <param name="collectionToFill">Collection to fill with the fetched entities.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">the factory to use to produce the entity objects to add to the collection</param>
	''' <param name="inventoryItemInstance">The inventoryItemInstance which has to be related to the resultset which will be returned by this method</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
		Dim relations As IRelationCollection = New RelationCollection()
		' The detail end of this join gets the alias "CustomerReturnDetail_". The next relation
		' must start from exactly this alias, or the second join will not attach to this detail
		' table.
		relations.Add(CustomerReturnEntityBase.Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId, "CustomerReturnDetail_")
		' String.Empty leaves InventoryItem without an alias. The filter below depends on this,
		' because it compares the unaliased InventoryItem StrProductId field. JoinHint.None keeps
		' the default join type.
		relations.Add(CustomerReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerReturnDetail_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		' No value argument is given, so the predicate compares against the field's current value,
		' which is the StrProductId held by inventoryItemInstance. inventoryItemInstance must not
		' be Nothing, because reading its Fields would throw NullReferenceException.
		filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(InventoryItemFieldIndex.StrProductId), ComparisonOperator.Equal))
		' Only the product match applies. No customer or warehouse test is added, and paging is
		' passed through with the join.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves all entities directly or indirectly related to the passed in parameters via a relation over an intermediate (cross-reference) table</summary>
	''' <param name="containingTransaction">Transaction object isolating all actions inside.</param>
	''' <param name="collectionToFill">Collection to fill with the fetched entities.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="entityFactoryToUse">the factory to use to produce the entity objects to add to the collection</param>
	''' <param name="inventoryItemInstance">The inventoryItemInstance which has to be related to the resultset which will be returned by this method</param>
	''' <param name="prefetchPathToUse">Prefetch path to use. Can be left out to assign a new prefetch path to the newly fetched objects or entity in collectionToFill.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Function GetMultiUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
		Dim relations As IRelationCollection = New RelationCollection()
		relations.Add(CustomerReturnEntityBase.Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId, "CustomerReturnDetail_")
		' The aliases must match those in the paged overload above. A change to one join path
		' needs the same change in the other.
		relations.Add(CustomerReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerReturnDetail_", String.Empty, JoinHint.None)

		Dim filter As IPredicateExpression = New PredicateExpression()
		' As in the paged overload, inventoryItemInstance must not be Nothing, and its current
		' StrProductId is the value matched.
		filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(InventoryItemFieldIndex.StrProductId), ComparisonOperator.Equal))
		' This overload applies a prefetch path to the fetched returns instead of paging.
		Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
	End Function

#End Region

#Region "Generated DAO code: DeleteMulti()"

		''' <summary>Deletes all entities directly or indirectly related to the passed in parameters via a foreign key relation from the persistent storage</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
			' With customer and warehouse both Nothing the filter is empty, so the delete is not
			' limited by any foreign key.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(customerInstance, warehouseInstance, fields)

			Return MyBase.DeleteMulti(containingTransaction,filter)
		End Function

#End Region

#Region "Generated DAO code: UpdateMulti()"

		''' <summary>Updates entities directly or indirectly related to the passed in parameters via a foreign key relation which match the filter (if any) in the persistent storage. Using fields set in fields.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
			' As with the delete, passing both instances as Nothing leaves the update without a
			' foreign-key limit.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(customerInstance, warehouseInstance, fields)

			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

#End Region

#Region "Included Code"

#End Region

		''' <summary>Determines what the enum value is for the datasource used by this DAO</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter instance</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter
		End Function

		''' <summary>Creates the filter (predicateexpression) to use for an action based on a foreign key in the entity.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			' Tests are joined with AND, so a customer and a warehouse together match only returns
			' for both. DirectCast throws InvalidCastException if the instance is not a
			' CustomerEntity or a type derived from it.
			If customerInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReturnFieldIndex.StrCustomerId), ComparisonOperator.Equal, DirectCast(customerInstance, CustomerEntity).StrCustomerId))
			' DirectCast requires a WarehouseEntity here and throws InvalidCastException for any
			' other type.
			If warehouseInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReturnFieldIndex.StrWarehouseId), ComparisonOperator.Equal, DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))

			Return toReturn
		End Function
	End Class
End Namespace
