Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for table 'Manufacturer'. This will be the only class which will communicate with the database for the specified table.</summary>
	Public Class ManufacturerDAO
		Inherits DaoBase


		''' <summary>CTor. Creates a new data access object for entity: ManufacturerEntity.</summary>
		Public Sub New()
			' The query engine is the Access DynamicQueryEngine imported above, so generated SQL
			' follows that engine's dialect. InheritanceHierarchyType.None builds this DAO with no
			' inheritance filtering for Manufacturer rows. The entity name string must match the
			' factory passed beside it.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New DynamicQueryEngine(), InheritanceHierarchyType.None, "ManufacturerEntity", New ManufacturerEntityFactory())
		End Sub


		''' <summary>CTor. Creates a new data access object for entity: ManufacturerEntity and somewhere in an inheritance hierarchy. </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' This constructor passes every argument unchanged to the base class. It is for
			' subtypes that sit in an inheritance hierarchy and need their own engine, hierarchy
			' type and factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Retrieves entities of the type 'ManufacturerEntity' in a datatable which match the specified filter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="selectFilter">A predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This returns plain rows in a DataTable rather than entity objects, so no entity
			' instances are created. The call is Overridable so a subtype can change how the table
			' is fetched.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has an AssetStatus entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="assetStatusInstance">Filter on related AssetStatus entity. Used in the filter of the query: Field AssetStatus.AssetStatusId == assetStatusInstance.AssetStatusId</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			' A new RelationCollection is built on every call, so no join state is kept on this
			' DAO between calls.
			Dim relations As RelationCollection = New RelationCollection()
			' The Asset side of the join is aliased "Asset_" so that the next relation can start
			' from exactly this Asset row. Without an alias, the second join would have no named
			' start to chain from.
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' The second join starts at the "Asset_" alias set on the line above, so it continues
			' from the same Asset row. Its end alias is empty, which leaves the AssetStatus table
			' unaliased. The filter field below has no alias either, so it can only bind to that
			' unaliased table. Giving AssetStatus an alias here would leave the predicate pointing
			' at a table that is not in the join.
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' assetStatusInstance must not be Nothing, because its Fields are read here before any
			' query runs. The predicate compares against the current value of the field at index 0
			' of the passed entity. Reordering that entity's fields would silently change which
			' column is compared, with no compile error.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))

			' pageNumber and pageSize pass through unchanged. Page 1 is the first page. For
			' example, pageNumber 3 with pageSize 20 returns matches 41 to 60. Per the parameter
			' notes, pageNumber 0 turns paging off and returns every match up to
			' maxNumberOfItemsToReturn.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has an AssetStatus entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="assetStatusInstance">Filter on related AssetStatus entity. Used in the filter of the query: Field AssetStatus.AssetStatusId == assetStatusInstance.AssetStatusId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' The start alias must match the "Asset_" alias given to the Asset side above. If only
			' one of the two is renamed, the join chain breaks. The empty end alias keeps
			' AssetStatus unaliased, so the unaliased filter field can bind to it.
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This uses the same positional field as the paging overload, index 0. The two
			' overloads must be kept in step, or they will filter on different columns for the
			' same input.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))

			' This overload takes a prefetch path instead of paging values, so it returns every
			' match up to maxNumberOfItemsToReturn in one fetch.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has an AssetType entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="assetTypeInstance">Filter on related AssetType entity. Used in the filter of the query: Field AssetType.Id == assetTypeInstance.Id</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' The join continues from the "Asset_" alias set above, and AssetType stays unaliased
			' so the filter field below resolves against it. Renaming either alias on its own
			' breaks the chain.
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This reads index 2 of the passed entity's Fields, not index 0 as in the AssetStatus
			' lookup. The position depends on the entity type passed in, so a different entity
			' type here compares the wrong column. assetTypeInstance must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))

			' Paging values pass through unchanged. For example, pageNumber 2 with pageSize 50
			' returns matches 51 to 100, and pageNumber 0 returns all matches.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has an AssetType entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="assetTypeInstance">Filter on related AssetType entity. Used in the filter of the query: Field AssetType.Id == assetTypeInstance.Id</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' This must carry the same "Asset_" alias as the Asset join above it. The empty end
			' alias is what lets the unaliased filter field match AssetType.
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 2 as in the paging overload. Both overloads must change
			' together if AssetType's field order changes.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))

			' No paging is applied here. Use the paging overload if the result set must be split.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a InventoryItem entity where the referenced InventoryItem has a Category entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and InventoryItem entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="categoryInstance">Filter on related Category entity. Used in the filter of the query: Field Category.CategoryCode == categoryInstance.CategoryCode</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingCategoryCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal categoryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Manufacturer joins to InventoryItem here, not to Asset. The alias "InventoryItem_"
			' names that row for the Category join on the next line.
			relations.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "InventoryItem_")
			' This path runs through InventoryItem, not Asset, so the chaining alias is
			' "InventoryItem_". It must equal the alias given on the line above. Category is left
			' unaliased so the filter field resolves to it.
			relations.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares against the field at index 2 of categoryInstance, using its current
			' value. categoryInstance must not be Nothing, since Fields is read before the query
			' is built.
			filter.Add(New FieldCompareValuePredicate(categoryInstance.Fields(2), ComparisonOperator.Equal))

			' Paging values pass through unchanged, and pageNumber 0 returns every match up to the
			' maximum.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a InventoryItem entity where the referenced InventoryItem has a Category entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and InventoryItem entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="categoryInstance">Filter on related Category entity. Used in the filter of the query: Field Category.CategoryCode == categoryInstance.CategoryCode</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingCategoryCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal categoryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "InventoryItem_")
			' The start alias "InventoryItem_" must match the end alias of the first join.
			' Category gets no alias, so the unaliased predicate below targets it.
			relations.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 2 as in the paging overload of this lookup. Keep the two in
			' step.
			filter.Add(New FieldCompareValuePredicate(categoryInstance.Fields(2), ComparisonOperator.Equal))

			' Without paging, the fetch returns every match up to maxNumberOfItemsToReturn.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has a Location entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="locationInstance">Filter on related Location entity. Used in the filter of the query: Field Location.LocationCode == locationInstance.LocationCode</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The "Asset_" alias lets the Location join below start from this same Asset row.
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' The join continues from the Asset row aliased "Asset_". Location is left unaliased
			' so the filter field can bind to it.
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Location is filtered on index 1 of its Fields, a different position from the other
			' lookups. The index belongs to the Location entity's field order, not to a shared
			' convention. locationInstance must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))

			' Paging values pass through unchanged. For example, pageNumber 1 with pageSize 10
			' returns the first 10 matches.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has a Location entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="locationInstance">Filter on related Location entity. Used in the filter of the query: Field Location.LocationCode == locationInstance.LocationCode</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' This must use the same "Asset_" alias as the first join. The empty end alias keeps
			' Location reachable by the unaliased filter field.
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 1 as in the paging overload for Location.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))

			' No paging is applied in this prefetch overload.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a InventoryItem entity where the referenced InventoryItem has a UnitOfMeasurement entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and InventoryItem entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="unitOfMeasurementInstance">Filter on related UnitOfMeasurement entity. Used in the filter of the query: Field UnitOfMeasurement.UnitOfMeasurement == unitOfMeasurementInstance.UnitOfMeasurement</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal unitOfMeasurementInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The "InventoryItem_" alias names the InventoryItem row that the UnitOfMeasurement
			' join starts from.
			relations.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "InventoryItem_")
			' The join chains from "InventoryItem_" to an unaliased UnitOfMeasurement table. The
			' filter below relies on that table having no alias.
			relations.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares against index 2 of unitOfMeasurementInstance's Fields. A Nothing
			' instance fails here with a NullReferenceException before any database call.
			filter.Add(New FieldCompareValuePredicate(unitOfMeasurementInstance.Fields(2), ComparisonOperator.Equal))

			' Paging values pass through unchanged, and pageNumber 0 disables paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a InventoryItem entity where the referenced InventoryItem has a UnitOfMeasurement entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and InventoryItem entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="unitOfMeasurementInstance">Filter on related UnitOfMeasurement entity. Used in the filter of the query: Field UnitOfMeasurement.UnitOfMeasurement == unitOfMeasurementInstance.UnitOfMeasurement</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal unitOfMeasurementInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "InventoryItem_")
			' The start alias must equal the "InventoryItem_" alias set above. UnitOfMeasurement
			' stays unaliased for the filter.
			relations.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 2 as in the paging overload. Both overloads must change
			' together.
			filter.Add(New FieldCompareValuePredicate(unitOfMeasurementInstance.Fields(2), ComparisonOperator.Equal))

			' No paging is applied in this prefetch overload.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has a Vendor entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="vendorInstance">Filter on related Vendor entity. Used in the filter of the query: Field Vendor.VendorId == vendorInstance.VendorId</param>
		''' <param name="pageNumber">The page number to retrieve. Page 1 is the first page, only valid when using filters. If pageNumber is 0, no paging is done. paging is done in-memory.</param>
		''' <param name="pageSize">The page size of the page to retrieve. Only valid if filters are filtering on.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified. If more items have to be fetched than the maxNumberOfItemsToReturn parameter applies, the maxNumberOfItemsToReturn parameter is leading.<br/><br/>Do not use this overload if you want to use prefetch paths other than 1 inheritance-path. Use the GetMulti override which accepts a prefetchPathToUse object instead.</remarks>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The "Asset_" alias lets the Vendor join below chain from this same Asset row.
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' The join continues from the "Asset_" row to an unaliased Vendor table, which the
			' unaliased filter field then matches.
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Vendor is filtered on index 1 of its Fields. vendorInstance must not be Nothing,
			' since Fields is read before the query is built.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' Paging values pass through unchanged. For example, pageNumber 4 with pageSize 25
			' returns matches 76 to 100.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling ManufacturerDAO object all ManufacturerEntity objects which have a relation to a Asset entity where the referenced Asset has a Vendor entity related to it (in an n:1 relation) which is specified in the filter, using the relation between the Manufacturer and Asset entity.</summary>
		''' <param name="containingTransaction">the transaction object which contains the connection on which the query / save routine is to be executed inside of this transaction. Is ok with null, then no transaction is used.</param>
		''' <param name="collectionToFill">The EntityCollection to fill with the entities found in the database, which match the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instance(s) when reading the data in the database.</param>
		''' <param name="vendorInstance">Filter on related Vendor entity. Used in the filter of the query: Field Vendor.VendorId == vendorInstance.VendorId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>Pagesize is also applied when the number of objects fetched is smaller than the maxNumberOfItemsToReturn parameter specified.</remarks>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "Asset_")
			' This must carry the same "Asset_" alias as the Asset join above. The empty end alias
			' keeps Vendor reachable by the filter.
			relations.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' This is the same index 1 as in the paging overload for Vendor.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' No paging is applied in this prefetch overload.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>Override of DetermineConnectionToUse.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils with the transaction passed to the fetch.
			' Per the containingTransaction notes, Nothing means the query runs without a
			' transaction.
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Override of CreateDataAdapter.</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The data adapter used to fill DataTables comes from DbUtils, not from this class, so
			' the provider is set in one place.
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function
	End Class
End Namespace
