Imports System
Imports System.Data
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for the table "VendorDebitMemo". Will contain the methods to control persistence for all entities of type 'VendorDebitMemoEntity'.</summary>
	Public Class VendorDebitMemoDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' Uses the DynamicQueryEngine from the imported Access DQE namespace and no
			' inheritance hierarchy. The entity name comes from the EntityType enum, so it always
			' matches the enum member's name.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new DynamicQueryEngine(), InheritanceHierarchyType.None, EntityType.VendorDebitMemoEntity.ToString(), new VendorDebitMemoEntityFactory())
		End Sub

		' για contructor injection
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling VendorDebitMemoCollection object all VendorDebitMemoEntity objects which have an FK relation to specified foreign entity. This method also allows to set a dynamic filter and prefetch paths onto the to be created query.</summary>
		''' <param name="containingTransaction">A transaction object with is currently in progress. NULL if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When used with paging, this value specifies the page size. When 0, the query will return all results</param>
		''' <param name="sortClauses">A SortExpression object holding zero or more sort clauses used to sort the resultset returned by the query.</param>
		''' <param name="entityFactoryToUse">Factory to use to create entity objects out of the resultset rows.</param>
		''' <param name="Filter">Filter to filter out items from the resultset.</param>
		''' <param name="debitMemoPurposeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="pageNumber">The page to load (page numbering starts with 1). Pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <param name="pageSize">The page size to use, pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression, debitMemoPurposeInstance As IEntity, vendorInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' This is stored on the DAO instance, not just used for this call. The factory passed
			' here stays in effect for later calls on the same object.
			me.EntityFactoryToUse = entityFactoryToUse
			' A fresh fields object is built only to give the foreign-key predicates their column
			' references. Its values are never read.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorDebitMemoEntity)
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(debitMemoPurposeInstance, vendorInstance, fieldsToReturn)

			' The caller's filter is joined with AND, so it can only narrow the foreign-key match,
			' never widen it. With both related instances and the filter Nothing, only paging and
			' maxNumberOfItemsToReturn limit the fetch.
			If Filter IsNot Nothing Then
				fkFilter.AddWithAnd(Filter)
			End If

			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, fkFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a set of fields which are a projection of the targeted fields of all elements which apply to the filter into a datatable.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When used with paging, this value specifies the page size. When 0, the query will return all results</param>
		''' <param name="sortClauses">A SortExpression object holding zero or more sort clauses used to sort the resultset returned by the query.</param>
		''' <param name="selectFilter">Predicate to use as the select filter</param>
		''' <param name="relations">the relations object needed to walk the relations to target</param>
		''' <param name="pageNumber">The page to load (page numbering starts with 1). Pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <param name="pageSize">The page size to use, pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <returns>a datatable filled with the requested data.</returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Unlike GetMulti, this builds no foreign-key filter; only selectFilter and relations
			' restrict the rows. Example: pageNumber 3 with pageSize 20 asks for rows 41 to 60. If
			' 45 rows match, that page holds rows 41 to 45.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes multiple entities directly from the persistent storage, without first fetching these entities. This method also allows to set a dynamic filter which filter entities to delete.</summary>
		''' <param name="containingTransaction">A transaction object which is currently in progress. NULL if not applicable.</param>
		''' <param name="debitMemoPurposeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <returns>the amount of deleted entities</returns>
		Public Function DeleteMulti(containingTransaction As ITransaction, debitMemoPurposeInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorDebitMemoEntity)
			' The filter is built the same way as in UpdateMulti, so equal arguments delete
			' exactly the rows UpdateMulti would change. With both instances Nothing, the filter
			' carries no foreign-key predicate at all.
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(debitMemoPurposeInstance, vendorInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, fkFilter)
		End Function

		''' <summary>Updates entities directly in the persistent storage, without first fetching these entities. This method also allows to set a dynamic filter which filter entities to update.</summary>
		''' <param name="entityWithNewValues">An entity object of the same type as the type which is used for the update, with one or more new values.</param>
		''' <param name="containingTransaction">A transaction object which is currently in progress. NULL if not applicable.</param>
		''' <param name="debitMemoPurposeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <returns>the amount of updated entities</returns>
		Public Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, debitMemoPurposeInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorDebitMemoEntity)
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(debitMemoPurposeInstance, vendorInstance, fieldsToReturn)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, fkFilter)
		End Function

		''' <summary>Gets the connection to use for the given transaction or the actual connection stored in the DataAccessAdapter in the CoreHelperObjects collection</summary>
		''' <param name="transactionToUse">Transaction to get connection from or Nothing if not present</param>
		''' <returns>Connection instance</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils, as in the other DAOs here. A change there
			' affects all of them at once.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new data-adapter object and returns it to the caller.</summary>
		''' <returns>A data-adapter object</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates the filter predicate usign the foreign key fields of related entity fields.</summary>
		''' <param name="debitMemoPurposeInstance">Related entity instance to filter on.</param>
		''' <param name="vendorInstance">Related entity instance to filter on.</param>
		''' <param name="fieldsToReturn">EntityFields instance to use to test if the related instance has a PK or FK currently in this targeted entity's fields.</param>
		''' <returns>IPredicateExpression instance to use as a filter.</returns>
		Private Function CreateFilterUsingForeignKeys(debitMemoPurposeInstance As IEntity, vendorInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			' Add joins predicates with AND inside a PredicateExpression. Passing both instances
			' therefore requires a row to match the purpose and the vendor.
			Dim toReturn As IPredicateExpression = new PredicateExpression()
			If debitMemoPurposeInstance IsNot Nothing
				' Index 4 picks the purpose column by its position in this entity's field list.
				' Reordering the entity's fields shifts it. CType throws InvalidCastException if
				' the instance is not a DebitMemoPurposeEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(debitMemoPurposeInstance,DebitMemoPurposeEntity).StrDebitMemoPurposeId))
			End If
			If vendorInstance IsNot Nothing
				' Index 3 holds the vendor key in this entity only. The voucher DAOs keep the
				' vendor column at other positions (4 and 6), so indexes cannot be copied between
				' classes.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, CType(vendorInstance,VendorEntity).StrVendorId))
			End If

			Return toReturn
		End Function

	End Class
End Namespace
