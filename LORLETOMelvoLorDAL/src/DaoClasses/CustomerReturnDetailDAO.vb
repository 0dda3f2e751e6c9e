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
    ''' Implements the generic Data Access logic for the entity's table for the CustomerReturnDetailEntity object
    ''' </summary>
	Public Class CustomerReturnDetailDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The entity name string and the factory must both name CustomerReturnDetailEntity.
			' InheritanceHierarchyType.None places the entity in no inheritance hierarchy.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerReturnDetailEntity", New FactoryClasses.CustomerReturnDetailEntityFactory() )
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
		''' <param name="customerReturnInstance">The customerReturnInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="inventoryItemInstance">The inventoryItemInstance which has to be related to the resultset which will be returned by this method</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression, ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The assignment persists on this DAO instance, so later fetches through it also use
			' this factory.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnDetailEntity)
			' A return or product left as Nothing adds no test. With both Nothing every detail
			' line qualifies before the extra filter.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(customerReturnInstance, inventoryItemInstance, fields)

			' The extra filter is joined with AND and can only narrow the result.
			If filter IsNot Nothing Then filterToUse.AddWithAnd(filter)

			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an aggregate way all entities which match the filter specified</summary>
		''' <param name="selectFilter">The filter to apply.</param>
    Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
      ' No foreign-key filter is added here. selectFilter and relations alone decide the rows.
      Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations,pageNumber, pageSize)
		End Function

#End Region

#Region "Generated DAO code: DeleteMulti()"

		''' <summary>Deletes all entities directly or indirectly related to the passed in parameters via a foreign key relation from the persistent storage</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnDetailEntity)
			' With both instances Nothing the filter is empty, so the delete is not limited to any
			' return or product.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(customerReturnInstance, inventoryItemInstance, fields)

			Return MyBase.DeleteMulti(containingTransaction,filter)
		End Function

#End Region

#Region "Generated DAO code: UpdateMulti()"

		''' <summary>Updates entities directly or indirectly related to the passed in parameters via a foreign key relation which match the filter (if any) in the persistent storage. Using fields set in fields.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnDetailEntity)
			' With both instances Nothing no foreign-key test limits which detail lines receive
			' the new values.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(customerReturnInstance, inventoryItemInstance, fields)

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
		Private Function CreateFilterUsingForeignKeys(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			' DirectCast throws InvalidCastException unless the instance is a CustomerReturnEntity
			' or derived from it. Tests are joined with AND, so a return and a product together
			' select only that product's lines on that return.
			If customerReturnInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReturnDetailFieldIndex.StrCustomerReturnId), ComparisonOperator.Equal, DirectCast(customerReturnInstance, CustomerReturnEntity).StrCustomerReturnId))
			' Lines are matched on the product key StrProductId, the same column the
			' return-to-item join in CustomerReturnDAO uses.
			If inventoryItemInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReturnDetailFieldIndex.StrProductId), ComparisonOperator.Equal, DirectCast(inventoryItemInstance, InventoryItemEntity).StrProductId))

			Return toReturn
		End Function
	End Class
End Namespace
