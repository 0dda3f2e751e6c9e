Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for the table 'PurchaseOrder'.</summary>
	Public Class PurchaseOrderDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
			' This table has no inheritance hierarchy, and the entity name and factory both refer
			' to PurchaseOrderEntity. Each new DAO gets its own query engine and factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "PurchaseOrderEntity", New PurchaseOrderEntityFactory())
		End Sub
		
		''' <summary>Ctor which injects the passed inheritanceInfoProviderToUse object, the passed dynamic query engine to use, the passed type of inheritance present at hand and the passed entity factory to use.</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
	#Region "Predefined DAO Method Calls"
		''' <summary>Retrieves in the calling PurchaseOrderDAO object all PurchaseOrderEntity objects which have the same value in their foreign key field(s): <b>CurrencyEntity CurrencyEntity.strCurrencyId &lt;-&gt; PurchaseOrderEntity.strCurrencyId</b> and <b>VendorEntity VendorEntity.strVendorId &lt;-&gt; PurchaseOrderEntity.strVendorId</b> and <b>WarehouseEntity WarehouseEntity.strWarehouseId &lt;-&gt; PurchaseOrderEntity.strWarehouseId</b>. Only the instances which are not Nothing are used as check values.<br/><br/>If this methods returns false, the fetch failed. Perform a ROLLBACK in that case.</summary>
		Public Overloads Function [GetMulti](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on this DAO instance rather than only for this call, so it
			' stays set after the fetch returns.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
			' Any of the three instances may be Nothing. Each one given adds an equality on its
			' key, and all of them are AND-ed, so passing a vendor and a warehouse selects orders
			' that match both.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			If (Not Filter Is Nothing) Then
				' Filter is AND-ed onto the foreign key conditions, so it can only narrow the rows
				' they select, never widen them.
				selectFilter.AddWithAnd(Filter)
			End If
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves from the persistent storage a set of entities resulting from the filter, sort clauses and specified relations to other entities. Immediately returns the data as a DataTable object.</summary>
		Public Overridable Overloads Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling PurchaseOrderDAO object all PurchaseOrderEntity objects which have one or more related InventoryItemEntity entities through the 1:n PurchaseOrderDetailEntity entity, where the related InventoryItemEntity has the product id of the passed instance.</summary>
		Public Function [GetMultiUsingInventoryItemCollectionViaPurchaseOrderDetail](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The detail join is aliased "PurchaseOrderDetail_". The next relation must name that
			' same alias as its start side so it joins from this detail table.
			relations.Add(PurchaseOrderEntityBase.Relations.PurchaseOrderDetailEntityUsingStrPurchaseOrderId, "PurchaseOrderDetail_")
			' The inventory item side is left unaliased with String.Empty. This is what lets the
			' filter below, which is built on the item's own field without an alias, apply to this
			' join. Changing either alias breaks the match between join and filter.
			relations.Add(PurchaseOrderDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseOrderDetail_", String.Empty, JoinHint.None)
			
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' No value is passed, so the comparison uses the value held in the instance's
			' StrProductId field. inventoryItemInstance must not be Nothing, since its Fields are
			' read here.
			selectFilter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(InventoryItemFieldIndex.StrProductId), ComparisonOperator.Equal))
			
			' This overload pages the result; it passes the join relations to the base GetMulti
			' along with the page number and size.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling PurchaseOrderDAO object all PurchaseOrderEntity objects which have one or more related InventoryItemEntity entities through the 1:n PurchaseOrderDetailEntity entity, where the related InventoryItemEntity has the product id of the passed instance.</summary>
		Public Function [GetMultiUsingInventoryItemCollectionViaPurchaseOrderDetail](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
			' The relation and filter setup repeats the paged overload exactly and must be kept in
			' step with it. Only the final call differs.
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(PurchaseOrderEntityBase.Relations.PurchaseOrderDetailEntityUsingStrPurchaseOrderId, "PurchaseOrderDetail_")
			relations.Add(PurchaseOrderDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseOrderDetail_", String.Empty, JoinHint.None)
			
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' As in the paged overload, the product id is read from the instance's field, so
			' inventoryItemInstance must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(InventoryItemFieldIndex.StrProductId), ComparisonOperator.Equal))
			
			' This overload takes a prefetch path instead of paging, so related entities can be
			' loaded with the orders.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Deletes entities from the persistent storage using a predicate expression which has a number of field = fixed value comparisons, all and'ed together. The field values used in the predicate expression are taken from the fields of the passed in foreign key field values: <b>CurrencyEntity CurrencyEntity.strCurrencyId &lt;-&gt; PurchaseOrderEntity.strCurrencyId</b> and <b>VendorEntity VendorEntity.strVendorId &lt;-&gt; PurchaseOrderEntity.strVendorId</b> and <b>WarehouseEntity WarehouseEntity.strWarehouseId &lt;-&gt; PurchaseOrderEntity.strWarehouseId</b>.</summary>
		Public Overloads Function [DeleteMulti](ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
			' If all three instances are Nothing, this filter holds no condition and nothing in
			' this method limits which orders are deleted.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, filter)
		End Function
		
		''' <summary>Updates in the persistent storage any entities of type 'PurchaseOrderEntity' which match the foreign key values of the passed instances. Any entity field which is marked as changed in entityWithNewValues will be updated for the entities which are targeted by the filter.</summary>
		Public Overloads Function [UpdateMulti](ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
			' The rows updated are limited only by the instances that are not Nothing. With none
			' given, no condition is added here.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function
	#End Region
	
	#Region "Generic DAO methods"
		''' <summary>Determines which connection to use, the connection stored in the transaction or a new connection.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' When a transaction is passed, its connection is reused so that fetches, deletes and
			' updates run inside that transaction.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Creates a new DataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
	#End Region
	
		''' <summary>Creates a predicate instance which represents the 'filter' on a set of fields which form a (or multiple) foreign key(s) in the db. The filter consists of a pairs of '[FK value] = [field value]', which will be 'AND'ed together. Instances which are Nothing are skipped.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If (Not currencyInstance Is Nothing) Then
				' DirectCast throws InvalidCastException if the instance is not a CurrencyEntity,
				' even though the parameter accepts any IEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(PurchaseOrderFieldIndex.StrCurrencyId), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If (Not vendorInstance Is Nothing) Then
				' DirectCast throws InvalidCastException for anything but a VendorEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(PurchaseOrderFieldIndex.StrVendorId), ComparisonOperator.Equal, DirectCast(vendorInstance, VendorEntity).StrVendorId))
			End If
			If (Not warehouseInstance Is Nothing) Then
				' DirectCast throws InvalidCastException for anything but a WarehouseEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(PurchaseOrderFieldIndex.StrWarehouseId), ComparisonOperator.Equal, DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If
			
			' If all instances are Nothing, the returned expression is empty and narrows nothing.
			Return toReturn
		End Function
		
	End Class
End Namespace
