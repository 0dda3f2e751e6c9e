Option Strict Off
Option Explicit On

Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for entity: CashAccountDAO<br/><br/></summary>
	Partial Public Class CashAccountDAO
		Inherits DaoBase


		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>warehouseInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingWarehouseCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This overload has no way to sort by warehouse fields directly; sorting, the row
			' limit and paging are all left to the base GetMulti call, and this method only
			' supplies the join and the filter.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			' The start alias must be the same "CustomerSale_" used on the line above, so that
			' Warehouse is joined to that aliased CustomerSale. The empty end alias leaves
			' Warehouse unaliased, and the unaliased filter field below binds to it.
			relations.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' No value is passed, so the predicate compares against the current value of the
			' warehouse's field at index 1. A Nothing warehouseInstance throws here before any
			' query is sent.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))


			Return DirectCast(Me, DaoBase).GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>warehouseInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingWarehouseCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join and alias rule as the paged overload. Here a prefetch path is passed on
			' instead of a page number and size.
			relations.Add(CashAccountEntityBase.Relations.CustomerSaleEntityUsingStrCashAccountId, "CustomerSale_")
			relations.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)


			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))


			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>warehouseInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingWarehouseCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The same two-step join as for CustomerSale, but it runs through CustomerAssetSale
			' under its own alias.
			relations.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			' Must start from "CustomerAssetSale_" so the chain stays on the aliased table. Mixing
			' in the CustomerSale alias would break the join.
			relations.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Compares against the current value of the warehouse's field at index 1. A Nothing
			' warehouseInstance throws here.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))


			Return DirectCast(Me, DaoBase).GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in an EntityCollection (collectionToFill) all Entity objects related to the referenced Entity object '<i>warehouseInstance</i>' through the relations specified in the filter (excluding sorting, TOP and LIMIT). When no sort- or predicate expressions are specified all Entity objects related to the referenced Entity  will be retrieved. When successful, all previous contents of the collection will be removed and replaced with the Entity objects just fetched. </summary>
		Public Overloads Function GetMultiUsingWarehouseCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paged CustomerAssetSale overload, with the prefetch path in place
			' of paging.
			relations.Add(CashAccountEntityBase.Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CustomerAssetSale_")
			relations.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)


			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))


			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		''' <summary>Deletes a DB set of entities determined by the passed in Predicate from the persistent storage, using the filter defined by the caller. </summary>
		''' <param name="accountInstance">Pass in an instance of an Entity of the right type to get access to the contextual information (e.g., TypeDefinition object or related entity instances).</param>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer

			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' When accountInstance is Nothing, the returned filter is empty, so the delete is not
			' restricted and every CashAccount row matches.
			Dim filterUsingFKs As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, entityFields)
			Return MyBase.DeleteMulti(containingTransaction, filterUsingFKs)
		End Function

		''' <summary>Updates a DB set of entities determined by updateRestriction. All entities will be assigned the values found in the passed in entity 'entityWithNewValues'.</summary>
		''' <param name="accountInstance">Pass in an instance of an Entity of the right type to get access to the contextual information (e.g., TypeDefinition object or related entity instances).</param>
		''' <remarks>If the <i>updateRestriction</i> doesn't restrict the set of Entities to update, all entities in the DB of the type of 'entityWithNewValues' will be updated</remarks>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer

			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			' When accountInstance is Nothing, the filter is empty and every CashAccount row
			' receives the values from entityWithNewValues.
			Dim filterUsingFKs As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, entityFields)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingFKs)
		End Function

		''' <summary>Determines which connection to use based on the transaction passed in.</summary>
		''' <param name="transactionToUse">Transaction instance to use, or Nothing if no Transaction is to be used.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Delegated to DbUtils so every DAO chooses its connection the same way for a given
			' transaction.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates and returns a DbDataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Delegated to DbUtils, like the connection choice above.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Create a predicate expression based on fields which are foreign keys in the table which maps to the current entity.
		''' </summary>
		''' <param name="accountInstance">Pass in an instance of an EntityClasses.AccountEntity to get access to the foreign key fields and their current values (e.g., TypeDefinition object or related entity instances).</param>
		''' <param name="fieldsToReturn">fieldsToReturn</param>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()

			' A condition is added only for a non-Nothing account. Otherwise the empty expression
			' is returned, and callers then act on the whole table.
			If accountInstance IsNot Nothing Then
				' Field index 5 of the CashAccount fields passed in is compared with the account's
				' StrAccountId, so the index must follow that fields object's order. An instance
				' that is not an AccountEntity throws InvalidCastException at the DirectCast.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If

			Return filter
		End Function

	End Class
End Namespace
