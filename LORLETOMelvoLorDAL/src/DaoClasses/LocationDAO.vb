Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

    ''' <summary>DAO class for the table 'Location'. </summary>
    Public Class LocationDAO
        Inherits DaoBase
        ''' <summary>
        ''' Default setup for the Location table. There is no inheritance hierarchy, so rows are
        ''' never mapped to subtypes, and every query is built by the Access dynamic query engine.
        ''' </summary>
        Public Sub New()
            ' The entity name and the factory both name LocationEntity and must change together,
            ' since the base class is given both to describe one entity.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "LocationEntity", New LocationEntityFactory())
        End Sub

		#Region "Class Member Declarations"
		''' <summary>
		''' Lets code in this assembly supply its own inheritance provider, query engine, entity
		''' name and factory instead of the fixed Access setup above.
		''' </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		'No transaction version
		''' <summary>Retrieves in a DataTable a set of LocationEntity objects which met the filter criteria specified.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items for the DataTable to return. Specify 0 (zero) to get all Entity objects which meet the predicate specified.</param>
		''' <param name="sortClauses">The sort clauses for the query. Can be sorted on related entities as well, however if the sort contains relations, avoid using it on big resultsets in combination with the paging functionality. Specify Nothing to ignore sortclauses.</param>
		''' <param name="selectFilter">Predicate expression which is used as the Where clause of the query to execute. May not be Nothing.</param>
		''' <param name="relations">The relations the query should follow to get the Entity objects which match the filter criteria.</param>
		''' <param name="pageNumber">The page number to move to. The paging which is achieved is the same as the paging the dynamicQuery system is capable of, so basically every derived table is supported. To skip pages, fill pageNumber with a page number &gt; 1. If no paging is required, specify 0 (zero).</param>
		''' <param name="pageSize">The page size of the page to retrieve. If pagenumber is 0 (zero) you can leave pageSize to 0 as well.</param>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The base class does all filtering, sorting and paging. This overload adds only that
			' no transaction is involved in the read.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		#End Region

		#Region "Custom DAO code"
		#Region "Many-to-many related entity retrieval"
		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side using the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="assetStatusInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="pageNumber">Page number of the resultset.</param>
		''' <param name="pageSize">Page size of the resultset.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Finds locations holding at least one asset whose status matches assetStatusInstance,
			' by joining Location to Asset and Asset to AssetStatus. assetStatusInstance must not
			' be Nothing, or reading its Fields throws a NullReferenceException.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' This join gives the Asset side the alias "Asset_". The next relation starts from
			' that same alias, so both strings must change together or the second join starts from
			' an Asset table that is not in the query.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			' The status side gets no alias (String.Empty), which is what lets the unaliased field
			' in the filter below bind to it. JoinHint.None keeps the default join, so locations
			' with no matching asset drop out.
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Fields(0) picks a field by position, not by name. If the field order of the status
			' entity changes, this filter quietly compares a different column. The two-argument
			' predicate takes its compare value from that field on the instance, so the field must
			' be set.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			' Paged form. pageNumber and pageSize go straight to the base GetMulti, which also
			' fills collectionToFill.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="assetStatusInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to apply to gather the related entities to the 'other side' of the relations, next to the entities of the 'other side' entity itself. This is defined with one or more Prefetch Path Elements, which can contain themselves sub elements for deeper prefetch paths. If an empty IPrefetchPath object is passed then only the entities specified will be retrieved.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same joins and filter as the paged overload, with the same alias rules. This form
			' does no paging and instead fetches the related entities named in prefetchPathToUse.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' The alias "Asset_" must match the start alias of the next relation.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Must stay at the same field index as the paged overload, or the two overloads return
			' different locations for the same status.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side using the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="assetTypeInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="pageNumber">Page number of the resultset.</param>
		''' <param name="pageSize">Page size of the resultset.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Finds locations holding at least one asset of the type in assetTypeInstance, by
			' joining Location to Asset and Asset to AssetType. A Nothing instance throws when its
			' Fields are read.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' "Asset_" ties this join to the start of the next one, so the two aliases must match.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			' The type side has no alias, so the unaliased filter field binds to it. Giving it an
			' alias would also require aliasing the predicate.
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index here is 2, not 0 as in the status filter. Each target entity has its own
			' field order, so indexes cannot be copied between these methods.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged form. pageNumber and pageSize are passed on unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="assetTypeInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to apply to gather the related entities to the 'other side' of the relations, next to the entities of the 'other side' entity itself. This is defined with one or more Prefetch Path Elements, which can contain themselves sub elements for deeper prefetch paths. If an empty IPrefetchPath object is passed then only the entities specified will be retrieved.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch form of the asset type lookup. It has no paging, but its joins and filter
			' must match the paged overload so both select the same locations.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' The alias "Asset_" must match the start alias of the next relation.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Keep the same index as the paged overload.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side using the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="manufacturerInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="pageNumber">Page number of the resultset.</param>
		''' <param name="pageSize">Page size of the resultset.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Finds locations holding at least one asset from the manufacturer in
			' manufacturerInstance, through Asset. A Nothing instance throws when its Fields are
			' read.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' "Asset_" links this join to the next relation's start alias.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			' The manufacturer side has no alias, matching the unaliased filter field below.
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter uses position 2 in the manufacturer entity's field list. Reordering that
			' entity's fields changes which column is compared.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="manufacturerInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to apply to gather the related entities to the 'other side' of the relations, next to the entities of the 'other side' entity itself. This is defined with one or more Prefetch Path Elements, which can contain themselves sub elements for deeper prefetch paths. If an empty IPrefetchPath object is passed then only the entities specified will be retrieved.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			' Joins and alias must mirror the paged overload above.
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Keep the same index as the paged overload.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side using the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="vendorInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="pageNumber">Page number of the resultset.</param>
		''' <param name="pageSize">Page size of the resultset.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Finds locations holding at least one asset from the vendor in vendorInstance,
			' through Asset. A Nothing instance throws when its Fields are read.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			' "Asset_" links this join to the next relation's start alias.
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			' The vendor side has no alias, matching the unaliased filter field below.
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 1 differs from the other lookups because the vendor entity has its own field
			' order. The field must hold the value to match.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in one call all objects in the m:n relationship through class AssetEntity. All instance entity objects which objects in m:n relationship through class AssetEntity point to via the specified relationName
		''' are gathered from the database and inserted in the collection specified. Only entities directly related to the left instance specified using the passed in filter will be returned. The referenced entity or entities can be selectively fetched using the prefetchPathToUse object, which can be configured with Prefetch Path elements to define the path(s) to the other related (m:1/1:1) entities. 
		''' </summary>
		''' <param name="containingTransaction">The transaction in which this action has to take place</param>
		''' <param name="collectionToFill">The collection in which you wish to get the instance entity objects which are related to the other side.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to specify in which order the entities have to be sorted. See the class SortClause for more information. </param>
		''' <param name="entityFactoryToUse">The entity factory to use when generating instances of LocationEntity objects to insert into the collection to return.</param>
		''' <param name="vendorInstance">The instance which is the lookup point to get the related instance entity objects from the database according to the specified filter</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to apply to gather the related entities to the 'other side' of the relations, next to the entities of the 'other side' entity itself. This is defined with one or more Prefetch Path Elements, which can contain themselves sub elements for deeper prefetch paths. If an empty IPrefetchPath object is passed then only the entities specified will be retrieved.</param>
		''' <returns>True if the query succeeded, false otherwise.</returns>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch form of the vendor lookup. It has no paging, and its joins and filter must
			' match the paged overload.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
			Dim relations As New RelationCollection()
			relations.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "Asset_")
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Keep the same index as the paged overload.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		#End Region
	
		#Region "Custom DAO Helper code"
		''' <summary>
		''' Both DAOs here send connection choice through DbUtils, so a change there affects every
		''' query from this class, with or without a transaction.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>
		''' Adapter creation is also sent through DbUtils, so DataTable fills use the same shared
		''' setup as the connection.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		#End Region
	
		#End Region

	End Class

End Namespace
