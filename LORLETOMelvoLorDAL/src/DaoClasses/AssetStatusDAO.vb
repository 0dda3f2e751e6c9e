Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for the "AssetStatusEntity" table. 
	''' </summary>
	Public Class AssetStatusDAO
		Inherits DaoBase


		''' <summary>CTor</summary>
		<CLSCompliant(False)> _
		Public Sub New()
			' Fixes the Access query engine, no inheritance hierarchy, and the entity name as the
			' text of EntityType.AssetStatusEntity. Renaming that enum member changes the name
			' passed to the base class.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, EntityType.AssetStatusEntity.ToString(), new AssetStatusEntityFactory())
		End Sub 


		''' <summary>CTor</summary>
		<CLSCompliant(False)> _
		Friend Sub New (ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine,
			' hierarchy type, entity name and factory. The values are passed to the base class
			' unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Retrieves a set of entities directly into a DataTable object. Non-filtered variant.</summary>
		''' <param name="pageNumber">The page number to get when using paging. If paging is not required, pass 0.</param>
		''' <param name="pageSize">The page size to apply when using paging, pass 0 for allowing an unlimited page size.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied 
		''' at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>  
		''' <param name="selectFilter">Predicate expression to use as the filter for the entities to load. Optional. If not specified or set to 
		''' Nothing/Null no filter is applied.</param>  
		''' <param name="relations"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection"/> instance which contains the related entities which have to be joined in to apply the filter and/or do the sorting, for queries
		''' which perform sorting. In other cases, pass an empty relationcollection (so not Nothing).</param>
		''' <param name="sortClauses">A SortExpression instance which specifies how the data in the DataTable should be sorted after the retrieval.</param>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection,  ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Pass an empty relation collection rather than Nothing when nothing needs to be
			' joined. Sorting here is applied to the DataTable after retrieval, as noted above.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="assetTypeInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="pageSize">The page size to apply when using paging, pass 0 for allowing an unlimited page size.</param>
		''' <param name="pageNumber">The page number to get when using paging. If paging is not required, pass 0.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			' The first relation joins AssetStatus to Asset and gives the Asset side the alias
			' "Asset_". The next relation names the same alias as its start, so it continues from
			' this Asset join. Changing one alias without the other would bring in a second Asset
			' table that is not linked to this one.
			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			' The AssetType side gets no alias (String.Empty), so the filter field below, which
			' has no alias, binds to this join. If an alias is given here, the filter field needs
			' the same one. JoinHint.None keeps the default join type, so a status with no asset
			' of the given type is left out.
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Fields(2) picks a field by its position in the asset type's field list. The value it
			' is compared with is read from that field on the instance passed in, so the instance
			' must already hold the value to match. A Nothing instance throws a
			' NullReferenceException here, before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			' Paging variant. pageNumber 0 turns paging off, and pageSize 0 removes the page size
			' limit. maxNumberOfItemsToReturn 0 removes the row limit at the database. With
			' pageNumber 2 and pageSize 20, rows 21 to 40 of the sorted result are read.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="assetTypeInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="prefetchPathToUse">A prefetch path describing which entities have to be prefetched together with the entities to load, see <see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath"/> for further details. Optional.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			' Same two-step join as the paging variant: status to Asset under "Asset_", then from
			' that same alias to AssetType. The two overloads must stay in step, or paged and
			' prefetched reads return different rows.
			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Same positional field, index 2, as the paging variant. The value comes from the
			' instance passed in, and a Nothing instance fails before the query runs.
			selectFilter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			' Prefetch variant. It takes no paging arguments. Entities named in prefetchPathToUse
			' are fetched together with the statuses, and the path is optional.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="locationInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="pageSize">The page size to apply when using paging, pass 0 for allowing an unlimited page size.</param>
		''' <param name="pageNumber">The page number to get when using paging. If paging is not required, pass 0.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			' Joins from the "Asset_" alias set on the line above to Location. Location is left
			' without an alias so the filter field, which has none, matches it.
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Location filters on index 1, not 2 as for asset type and manufacturer. The index
			' follows each related entity's own field order and cannot be copied from one method
			' to another. Reordering Location's fields changes what is filtered on.
			selectFilter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="locationInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="prefetchPathToUse">A prefetch path describing which entities have to be prefetched together with the entities to load, see <see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath"/> for further details. Optional.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Index 1 here must match the paging variant above, or the two overloads filter on
			' different fields.
			selectFilter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="manufacturerInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="pageSize">The page size to apply when using paging, pass 0 for allowing an unlimited page size.</param>
		''' <param name="pageNumber">The page number to get when using paging. If paging is not required, pass 0.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			' Joins from the "Asset_" alias to Manufacturer. Manufacturer has no alias, so the
			' filter field can bind to it.
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Manufacturer uses index 2, read from the instance passed in. A Nothing instance
			' fails here before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="manufacturerInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="prefetchPathToUse">A prefetch path describing which entities have to be prefetched together with the entities to load, see <see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath"/> for further details. Optional.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Must use the same index as the paging variant for Manufacturer, index 2.
			selectFilter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="vendorInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="pageSize">The page size to apply when using paging, pass 0 for allowing an unlimited page size.</param>
		''' <param name="pageNumber">The page number to get when using paging. If paging is not required, pass 0.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			' Joins from the "Asset_" alias to Vendor. Vendor has no alias, so the filter field
			' can bind to it.
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Vendor uses index 1, read from the instance passed in. A Nothing instance fails here
			' before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function	


		''' <summary>Retrieves a set of entities using one-hop related entities defined in the relationfactories, filtered.</summary>
		''' <param name="collectionToFill">Collection to fill with the result of the action.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. This limit is applied at the database. Pass 0 to indicate that there is no limit on the amount of rows to read.</param>
		''' <param name="sortClauses">SortExpression expression list to sort the resultset with.</param>
		''' <param name="entityFactoryToUse">The entity factory to use to create entity object instances.</param>
		''' <param name="containingTransaction">The transaction the actions performed by this method should take part in.</param>
		''' <param name="vendorInstance"><see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IEntity">IEntity</see> instance which is used to determine the type of entities to collect.</param>
		''' <param name="prefetchPathToUse">A prefetch path describing which entities have to be prefetched together with the entities to load, see <see cref="T:SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath"/> for further details. Optional.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim selectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)

			' Create a collection of relations to follow
			Dim relations As New RelationCollection()

			relations.Add(AssetStatusEntityBase.Relations.AssetEntityUsingIntAssetStatusId, "Asset_")
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			' Create a collection to contain the predicate expressions defining the filter to apply to the target entity.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Must use the same index as the paging variant for Vendor, index 1.
			selectFilter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function	


		''' <summary>Determines which connection to use, after that fetches the connection and returns it.</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		''' <returns>The Connection object to use</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' The transaction is passed on so the connection choice can take it into account. The
			' choice itself is made in DbUtils, not in this class.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		

		''' <summary>Creates a new DataAdapter instance and returns it.</summary>
		''' <returns>DataAdapter instance ready for use.</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The base class uses this adapter for reads into a DataTable. Creating it is left to
			' DbUtils so this class holds no connection settings.
			Return DbUtils.CreateDataAdapter()
		End Function
	End Class	 
End Namespace
