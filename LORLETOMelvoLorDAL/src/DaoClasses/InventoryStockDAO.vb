Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>
	''' Data access for InventoryStockEntity rows. Rows can be narrowed by the product of an
	''' inventory item and by a warehouse.
	''' </summary>
	Public Class InventoryStockDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

#Region "Class Member Declarations"
#End Region


	Public Sub New()
		' Binds the DAO to the Access query engine. InheritanceHierarchyType.None means every
		' fetched row is built as a plain InventoryStockEntity.
		MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "InventoryStockEntity", new InventoryStockEntityFactory)
	End Sub

	Friend Sub New(byval inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, byval typeOfInheritance As InheritanceHierarchyType, byval entityName As String, entityFactory As IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub


		''' <summary> Fetches entities of type 'InventoryStockEntity'  using the filter specified. The resultset is returned through the collection passed.</summary>
		''' <returns> Returns true if succeeded, false otherwise</returns>
		''' <remarks>The entityFactoryToUse instance is a stateless instance which is to be used for creating the entity. This way the collectionToFill can start streaming
		''' in inherited types</remarks>
		Public Overloads Function GetMulti(
				ByVal containingTransaction As ITransaction, 
				ByVal collectionToFill As IEntityCollection, 
				ByVal maxNumberOfItemsToReturn As Int64, 
				ByVal sortClauses As ISortExpression, 
				ByVal entityFactoryToUse As IEntityFactory, 
				ByVal Filter As IPredicateExpression, 
			inventoryItemInstance As IEntity, 
			warehouseInstance As IEntity, 
				ByVal pageNumber As Integer, 
				ByVal pageSize As Integer)As Boolean
		' Set on the DAO before the fetch, because PerformGetMultiAction below takes no factory
		' argument.
		MyBase.EntityFactoryToUse = entityFactoryToUse

		' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
		Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryStockEntity)

		' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
		Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, warehouseInstance, fieldsToReturn)
		
		
		' The caller's filter is ANDed onto the foreign key conditions, so it can only narrow the
		' result further, never widen it.
		if Filter IsNot nothing then
			bucket.AddWithAnd(Filter)
		end if

		Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

		''' <summary>Returns a datatable with the data of all InventoryStockEntity entities specified, selected on the specified fields and filtered using the filter. </summary>
		''' <returns>A filled datatable</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


#Region "Delete methods"

		''' <summary>Deletes entities of type 'InventoryStockEntity' using a predicate expression</summary>
		''' <param name="containingTransaction">If not null, the delete action will take place in the context of that transaction</param>
		''' <returns>Amount of rows affected</returns>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, _
    inventoryItemInstance As IEntity, _
    warehouseInstance As IEntity) As Int32

        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryStockEntity)

        ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
        Dim selectBucket As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, _
   warehouseInstance, fieldsToReturn)

        ' When both instances are Nothing the bucket holds no condition, so the delete is not
        ' narrowed by product or warehouse at all.
        Return MyBase.DeleteMulti(containingTransaction, selectBucket)
    End Function
#End Region

#Region "Update methods"
        Public Overloads Function UpdateMulti( _
        ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, _
inventoryItemInstance As IEntity, _
warehouseInstance As IEntity) As Int32

        ' Create a new bucket
        Dim bucket As IPredicateExpression

        ' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryStockEntity)

        ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
        bucket = CreateFilterUsingForeignKeys(inventoryItemInstance, _
   warehouseInstance, fieldsToReturn)

        ' Every row matched by the bucket receives the values set in entityWithNewValues. As with
        ' DeleteMulti, passing Nothing for both instances leaves the update unnarrowed.
        Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
        End Function
#End Region

#Region "DBMS specific methods to override in each specific DAO implementation."
		protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter() 
		End Function

#End Region		

#Region "Utility functions"

        ''' <summary>
        ''' Adds one equality condition for each instance that is not Nothing, and joins the
        ''' conditions with AND. Nothing for an instance means no condition on that key.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(
inventoryItemInstance As IEntity, warehouseInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
            ' Create a new bucket
            Dim bucket As IPredicateExpression = New PredicateExpression()

            If inventoryItemInstance IsNot Nothing Then
                ' Field position 2 is compared with the item's product id. The column is chosen by
                ' position, not by name, so reordering the entity's fields changes what is
                ' filtered. DirectCast throws InvalidCastException if the instance is not an
                ' InventoryItemEntity.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, DirectCast(inventoryItemInstance, InventoryItemEntity).StrProductId))
            End If
            If warehouseInstance IsNot Nothing Then
                ' Same rule for position 1 and the warehouse id. Any entity other than a
                ' WarehouseEntity throws InvalidCastException.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))
            End If

            Return bucket
        End Function

#End Region

	End Class
End Namespace
