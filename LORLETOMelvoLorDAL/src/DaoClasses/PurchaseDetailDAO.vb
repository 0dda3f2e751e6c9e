Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for the table 'PurchaseDetail'.</summary>
	Public Class PurchaseDetailDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
			' This table has no inheritance hierarchy, and the entity name and factory both refer
			' to PurchaseDetailEntity. Each new DAO gets its own query engine and factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "PurchaseDetailEntity", New PurchaseDetailEntityFactory())
		End Sub
		
		''' <summary>Ctor which injects the passed inheritanceInfoProviderToUse object, the passed dynamic query engine to use, the passed type of inheritance present at hand and the passed entity factory to use.</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
	#Region "Predefined DAO Method Calls"
		''' <summary>Retrieves in the calling PurchaseDetailDAO object all PurchaseDetailEntity objects which have the same value in their foreign key field(s): <b>InventoryItemEntity InventoryItemEntity.strProductId &lt;-&gt; PurchaseDetailEntity.strInventoryItemId</b> and <b>PurchaseEntity PurchaseEntity.strPurchaseId &lt;-&gt; PurchaseDetailEntity.strPurchaseId</b>. Only the instances which are not Nothing are used as check values.<br/><br/>If this methods returns false, the fetch failed. Perform a ROLLBACK in that case.</summary>
		Public Overloads Function [GetMulti](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on this DAO instance rather than only for this call, so it
			' stays set after the fetch returns.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseDetailEntity)
			' If both instances are Nothing, the filter starts with no condition and only Filter
			' narrows the fetch.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseInstance, fieldsToReturn)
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
		
		''' <summary>Deletes entities from the persistent storage using a predicate expression which has a number of field = fixed value comparisons, all and'ed together. The field values used in the predicate expression are taken from the fields of the passed in foreign key field values: <b>InventoryItemEntity InventoryItemEntity.strProductId &lt;-&gt; PurchaseDetailEntity.strInventoryItemId</b> and <b>PurchaseEntity PurchaseEntity.strPurchaseId &lt;-&gt; PurchaseDetailEntity.strPurchaseId</b>.</summary>
		Public Overloads Function [DeleteMulti](ByVal containingTransaction As ITransaction, ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseDetailEntity)
			' If both instances are Nothing, this filter holds no condition and nothing in this
			' method limits which rows are deleted. Pass at least one instance to bound the
			' delete.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, filter)
		End Function
		
		''' <summary>Updates in the persistent storage any entities of type 'PurchaseDetailEntity' which match the foreign key values of the passed instances. Any entity field which is marked as changed in entityWithNewValues will be updated for the entities which are targeted by the filter.</summary>
		Public Overloads Function [UpdateMulti](ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseDetailEntity)
			' As with the delete, the rows updated are limited only by the instances that are not
			' Nothing. With none given, no condition is added here.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseInstance, fieldsToReturn)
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
		Private Function CreateFilterUsingForeignKeys(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If (Not inventoryItemInstance Is Nothing) Then
				' The item's StrProductId is compared against this table's StrProductId. DirectCast
				' throws InvalidCastException if the instance is not an InventoryItemEntity, even though
				' the parameter accepts any IEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(PurchaseDetailFieldIndex.StrProductId), ComparisonOperator.Equal, DirectCast(inventoryItemInstance, InventoryItemEntity).StrProductId))
			End If
			If (Not purchaseInstance Is Nothing) Then
				' DirectCast throws InvalidCastException for anything but a PurchaseEntity. The
				' IEntity parameter type does not guard against a wrong entity being passed.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(PurchaseDetailFieldIndex.StrPurchaseId), ComparisonOperator.Equal, DirectCast(purchaseInstance, PurchaseEntity).StrPurchaseId))
			End If
			
			' Conditions are joined with AND, so passing both instances selects only rows that
			' match the item and the purchase together.
			Return toReturn
		End Function
		
	End Class
End Namespace
