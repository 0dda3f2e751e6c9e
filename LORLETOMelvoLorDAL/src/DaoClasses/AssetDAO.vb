Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for the table 'Asset'.</summary>
	Public Class AssetDAO
		Inherits DaoBase

		''' <summary>Creates a new AssetDAO instance.</summary>
		Public Sub New()
			' The entity sits in no inheritance hierarchy, and the query engine comes from the
			' Access DQE, so generated SQL follows Access syntax. Each new instance gets its own
			' engine and entity factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetEntity", New AssetEntityFactory())
		End Sub

		''' <summary>Creates a new AssetDAO instance.</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <param name="dqeToUse">The dynamic query engine to use.</param>
		''' <param name="typeOfInheritance">The type of inheritance.</param>
		''' <param name="entityName">Name of the entity.</param>
		''' <param name="entityFactory">The entity factory.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own provider, query engine, entity name and
			' factory instead of the fixed ones used by the public constructor.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Dynamically returns all related data to the passed entity of type 'AssetEntity' matching the PK fields of the passed entity. Entity fields used as filter for this method will be ignored. </summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="Filter">An optional filter predicate to filter the result set in addition to the filter created from the passed related entities</param>		
		''' <param name="assetStatusInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="assetTypeInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="locationInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="manufacturerInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="vendorInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>	
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
			ByVal Filter As IPredicateExpression, ByVal assetStatusInstance As IEntity, ByVal assetTypeInstance As IEntity, ByVal locationInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This is stored on the instance rather than passed down, so the factory stays in
			' effect for later calls on this same DAO until it is set again.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			' Every non-Nothing related instance adds one equality test. With all five Nothing,
			' the result is an empty expression that excludes no row.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, fieldsToReturn)

			' The caller's Filter is joined with AND, so it can only narrow the foreign-key match,
			' never widen it. With Filter Nothing and every instance Nothing, every Asset row
			' qualifies, up to maxNumberOfItemsToReturn and the requested page.
			If Not Filter Is Nothing Then
				selectFilter.AddWithAnd(Filter)
			End If

			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		
		End Function

		''' <summary>Retrieves in a DataTable the complete set of fields of the projection which is formed by the relations specified in 'relations' and the filters in 'selectFilter'. The field values returned are sorted according to sortClauses. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. </param>
		''' <param name="selectFilter">Predicate to use as the where clause for the select to execute.</param>
		''' <param name="relations">RelationCollection instance with the relations to walk to create the projection.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable instance containing the values.</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, _
																		 ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable

			' This is a direct pass-through. Any aliases used in selectFilter must be the same
			' ones set in relations, or the predicate fields will not bind to the joined tables.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

		End Function
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the AssetPurchaseEntity over the 'AssetPurchaseDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="assetPurchaseInstance">Parameter which is used as part of the filter for the AssetPurchaseEntity fields</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>		
		Public Function GetMultiUsingAssetPurchaseCollectionViaAssetPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetPurchaseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			' The two-argument Add aliases the end entity of the join. The detail table is known
			' as "AssetPurchaseDetail_", while Asset itself keeps no alias.
			relations.Add(AssetEntityBase.Relations.AssetPurchaseDetailEntityUsingStrAssetId, "AssetPurchaseDetail_")
			' The start alias must repeat "AssetPurchaseDetail_" exactly so this join chains onto
			' the detail table from the previous line. The purchase table gets an empty alias,
			' which is what lets the unaliased field in the filter below bind to it.
			relations.Add(AssetPurchaseDetailEntityBase.Relations.AssetPurchaseEntityUsingStrAssetPurchaseId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' No compare value is given, so the predicate uses the value currently held in field 1
			' of the passed instance. assetPurchaseInstance must not be Nothing, because its
			' Fields are read without a check, and that field must already carry the value to
			' match.
			filter.Add(New FieldCompareValuePredicate(assetPurchaseInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages the result and takes no prefetch path. The overload below does
			' the reverse.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the AssetPurchaseEntity over the 'AssetPurchaseDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="assetPurchaseInstance">Parameter which is used as part of the filter for the AssetPurchaseEntity fields</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, specifies which path of related entities have to be fetched as well</param>
		Public Function GetMultiUsingAssetPurchaseCollectionViaAssetPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetPurchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			relations.Add(AssetEntityBase.Relations.AssetPurchaseDetailEntityUsingStrAssetId, "AssetPurchaseDetail_")
			' The start alias has to match the end alias set on the previous line, or the two
			' joins will not connect.
			relations.Add(AssetPurchaseDetailEntityBase.Relations.AssetPurchaseEntityUsingStrAssetPurchaseId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' As in the paging overload, the instance must not be Nothing, and its field 1
			' supplies the value to match.
			filter.Add(New FieldCompareValuePredicate(assetPurchaseInstance.Fields(1), ComparisonOperator.Equal))

			' The joins and filter are the same as in the paging overload, but the entities named
			' in prefetchPathToUse are fetched as well and no page is selected.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function	
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the AssetWasteEntity over the 'AssetWasteDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="assetWasteInstance">Parameter which is used as part of the filter for the AssetWasteEntity fields</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>		
		Public Function GetMultiUsingAssetWasteCollectionViaAssetWasteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetWasteInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			' The detail table is aliased "AssetWasteDetail_", and Asset stays unaliased.
			relations.Add(AssetEntityBase.Relations.AssetWasteDetailEntityUsingStrAssetId, "AssetWasteDetail_")
			' The start alias repeats the one above so the joins chain. The empty end alias lets
			' the unaliased waste field in the filter match the joined waste table.
			relations.Add(AssetWasteDetailEntityBase.Relations.AssetWasteEntityUsingStrAssetWasteId, "AssetWasteDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value compared is whatever field 1 of assetWasteInstance holds at this point. A
			' Nothing instance fails here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(assetWasteInstance.Fields(1), ComparisonOperator.Equal))

			' This is the paging variant. Prefetching related entities needs the overload below.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the AssetWasteEntity over the 'AssetWasteDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="assetWasteInstance">Parameter which is used as part of the filter for the AssetWasteEntity fields</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, specifies which path of related entities have to be fetched as well</param>
		Public Function GetMultiUsingAssetWasteCollectionViaAssetWasteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetWasteInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			relations.Add(AssetEntityBase.Relations.AssetWasteDetailEntityUsingStrAssetId, "AssetWasteDetail_")
			' The alias must equal the one on the previous line for the join to chain.
			relations.Add(AssetWasteDetailEntityBase.Relations.AssetWasteEntityUsingStrAssetWasteId, "AssetWasteDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The same precondition as the paging overload applies: a non-Nothing instance with
			' field 1 set.
			filter.Add(New FieldCompareValuePredicate(assetWasteInstance.Fields(1), ComparisonOperator.Equal))

			' The joins and filter are identical to the paging variant, plus the prefetch path,
			' with no paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function	
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the CustomerAssetSaleEntity over the 'CustomerAssetSaleDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="customerAssetSaleInstance">Parameter which is used as part of the filter for the CustomerAssetSaleEntity fields</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>		
		Public Function GetMultiUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerAssetSaleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			' The detail table is aliased "CustomerAssetSaleDetail_", while Asset and the sale
			' table stay unaliased.
			relations.Add(AssetEntityBase.Relations.CustomerAssetSaleDetailEntityUsingStrAssetId, "CustomerAssetSaleDetail_")
			' The start alias must match the alias just set, so the sale table joins through the
			' detail rows. Leaving the sale table unaliased lets the plain field in the filter
			' refer to it.
			relations.Add(CustomerAssetSaleDetailEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compare value is taken from field 1 of customerAssetSaleInstance as it stands.
			' The instance must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(customerAssetSaleInstance.Fields(1), ComparisonOperator.Equal))

			' This is the paging variant. It takes no prefetch path.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AssetCollection all AssetEntity objects, using the relation between the AssetEntity and the CustomerAssetSaleEntity over the 'CustomerAssetSaleDetail' relation.</summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="customerAssetSaleInstance">Parameter which is used as part of the filter for the CustomerAssetSaleEntity fields</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, specifies which path of related entities have to be fetched as well</param>
		Public Function GetMultiUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerAssetSaleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			Dim relations As New RelationCollection()
			relations.Add(AssetEntityBase.Relations.CustomerAssetSaleDetailEntityUsingStrAssetId, "CustomerAssetSaleDetail_")
			' The alias must equal the one on the previous line for the join to chain.
			relations.Add(CustomerAssetSaleDetailEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The same requirement as the paging overload applies: a non-Nothing instance with
			' field 1 set.
			filter.Add(New FieldCompareValuePredicate(customerAssetSaleInstance.Fields(1), ComparisonOperator.Equal))

			' This runs the same query as the paging variant, plus prefetching, with no page
			' selection.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function	
		
		''' <summary>Deletes entities from the persistent storage using the predicate expression specified and depending on the fields set in the entities. Uses an entity as a filter (objects will be deleted for all objects which are related to this entity) </summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="assetStatusInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="assetTypeInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="locationInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="manufacturerInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="vendorInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <returns>The amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal assetStatusInstance As IEntity, ByVal assetTypeInstance As IEntity, ByVal locationInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' First create the fields to return. Then filter via the CreateFilterUsingForeignKeys Method the predicate. Forward to normal DeleteMulti


			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			' With every instance Nothing, the filter is empty and no row of the Asset table is
			' excluded from the delete.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, fieldsToReturn)

			' The returned count is the number of deleted rows. Zero means nothing matched, not
			' that the call failed.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function


		''' <summary>Updates entities directly in the persistent storage, without having to fetch the entity first. Any entity of the type of the <i>entityWithNewValues</i> can be updated, using the set expressions and a predicate expression. This overload uses an entity as a filter (objects will be updated for all objects which are related to this entity) </summary>
		''' <param name="entityWithNewValues">Entity with one or more new values set for some of its fields. </param>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="assetStatusInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="assetTypeInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="locationInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="manufacturerInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <param name="vendorInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <returns>The amount of updated rows</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal assetStatusInstance As IEntity, ByVal assetTypeInstance As IEntity, ByVal locationInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' First create the fields to return. Then filter via the CreateFilterUsingForeignKeys Method the predicate. Forward to normal UpdateMulti

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
			' This builds the same filter as DeleteMulti. With all instances Nothing, every Asset
			' row receives the new values.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, fieldsToReturn)

			' Only the fields changed on entityWithNewValues are written to the matching rows. The
			' returned count is zero when nothing matched.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary> Determines the connection to use for the specified transaction. If the transaction is not null, it will return the connectino the transaction has to use. If it is null, it will create a new connection, based on the preferences in the runtime configuration file</summary>
		''' <param name="transactionToUse">Transaction to use.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Both DAOs here obtain their connection through DbUtils. When a transaction is
			' passed, its connection is used so the statement runs inside it.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary> Creates a new DataAdapter object and returns it </summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function		
		
		''' <summary> Creates a new filter by examining Foreign Key fields and retrieves those elements indicated by these fields. </summary>
		''' <param name="fieldsToReturn">The fields to return.</param>
		''' <param name="assetStatusInstance">Instance of the related entity to use for the Create. </param>
		''' <param name="assetTypeInstance">Instance of the related entity to use for the Create. </param>
		''' <param name="locationInstance">Instance of the related entity to use for the Create. </param>
		''' <param name="manufacturerInstance">Instance of the related entity to use for the Create. </param>
		''' <param name="vendorInstance">Instance of the related entity to use for the Create. </param>
		''' <returns>The the Filter.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal assetStatusInstance As IEntity, ByVal assetTypeInstance As IEntity, ByVal locationInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal vendorInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Each test is added with the default AND, so all supplied instances must match at
			' once. For example, passing a status and a location keeps only rows that have both
			' that status and that location.
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			If assetStatusInstance IsNot Nothing Then
			    ' Each DirectCast requires the concrete entity type, and passing a different
			    ' entity throws InvalidCastException instead of being ignored. The index must
			    ' equal the position of the matching foreign-key field in the Asset field set, so
			    ' reordering those fields shifts it.
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(17), ComparisonOperator.Equal, DirectCast(assetStatusInstance, AssetStatusEntity).IntAssetStatusId)) 
			End If
			If assetTypeInstance IsNot Nothing Then
			    ' Only the key value of the related instance is read, at the moment the filter is
			    ' built. Its other fields play no part.
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, DirectCast(assetTypeInstance, AssetTypeEntity).StrAssetTypeId)) 
			End If
			If locationInstance IsNot Nothing Then
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(locationInstance, LocationEntity).StrLocationId)) 
			End If
			If manufacturerInstance IsNot Nothing Then
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(9), ComparisonOperator.Equal, DirectCast(manufacturerInstance, ManufacturerEntity).StrManufacturerId)) 
			End If
			If vendorInstance IsNot Nothing Then
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, DirectCast(vendorInstance, VendorEntity).StrVendorId)) 
			End If
			
			' The result is never Nothing, so callers can AddWithAnd onto it even when no instance
			' was given.
			Return toReturn
		End Function			
				
	End Class

End Namespace
