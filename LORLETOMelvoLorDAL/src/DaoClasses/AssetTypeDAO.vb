Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary> General DAO class for the AssetTypeEntity.</summary>
    Public Class AssetTypeDAO
		Inherits DaoBase

        ''' <summary>
        ''' Binds this DAO to the Access query engine and the AssetTypeEntity factory, with no
        ''' inheritance hierarchy. Queries built here produce Access SQL and materialize plain
        ''' AssetTypeEntity objects.
        ''' </summary>
        Public Sub New()
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetTypeEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.AssetTypeEntityFactory())
        End Sub

        ''' <summary>Overload which enables to specify the Inheritance info provider to use and the EntityFactory to use</summary>
        ''' <param name="inheritanceInfoProviderToUse">Inheritance info provider</param>
        ''' <param name="dqeToUse">The Dynamic Query Engine</param>
        ''' <param name="typeOfInheritance">The type of inheritance.</param>
        ''' <param name="entityName">Name of the entity.</param>
        ''' <param name="entityFactory">The entity factory.</param>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            ' Lets a caller inject a different query engine, inheritance provider or factory.
            ' Every argument goes unchanged to the base class.
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

		''' <summary>Retrieves the entity collection with objects which match the selectFilter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the GeneralDAOSettings.DefaultMaxPageSize will be used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Ignored when set to null</param>
		''' <param name="selectFilter">Predicate expression used as the filter for the entities to load.</param>
		''' <param name="relations">RelationCollection with the relations to walk or join to, when creating the resultset. When the filter uses related entity fields, specify the relations needed here. When creating a join, do not specify the source of the join, the target entity type is sufficient, and field values of that type are then used to construct the join.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>a datatable filled with the requested data</returns>
		''' <remarks>No Transaction parameter is present, this method will execute single-shot, directly on the persistent storage. </remarks>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, _
                                                        ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' Runs outside any transaction, on the connection that DetermineConnectionToUse gives
            ' for Nothing, and fills the table through the adapter from CreateDataAdapter. Any
            ' related-entity field used in selectFilter or sortClauses needs its join listed in
            ' relations.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function


		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in AssetStatusEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="assetStatusInstance">IEntity to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Walks AssetTypeEntity->Asset->AssetStatus. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal assetStatusInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             ' The Asset table joins under the alias "Asset_". The next relation must give the
             ' same alias for its start side, or the second join would not hang off this Asset
             ' table.
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Asset is the aliased start ("Asset_") and AssetStatus the unaliased end (empty
             ' alias). JoinHint.None leaves the join type to the relation's default instead of
             ' forcing an outer join.
             bucket.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' No value is passed, so the predicate compares against the current value of field 0
			' of assetStatusInstance. That field carries no alias, which matches the unaliased
			' AssetStatus end of the join. Passing Nothing throws NullReferenceException here. An
			' entity of another type, or with fields in another order, would filter on a different
			' column.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			' Calls the paged base overload. pageNumber and pageSize pass through untouched, so
			' the base class decides what zero or out-of-range values mean.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in AssetStatusEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="assetStatusInstance">IEntity to use as a filter in the query</param>
		''' <param name="prefetchPathToUse">The path which defines which prefetches to apply to the fetch query.</param>
		''' <remarks>Walks AssetTypeEntity->Asset->AssetStatus. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Same aliasing as the paged overload: both relations share "Asset_", so the
             ' AssetStatus join attaches to the same Asset table.
             bucket.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Same filter as the paged overload: the current value of field 0, so
			' assetStatusInstance must be non-Nothing and of the expected type.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			' This overload has no paging. It loads the related entities named in
			' prefetchPathToUse along with the fetched asset types.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in LocationEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="locationInstance">IEntity to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Location. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal locationInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Location joins from the aliased "Asset_" table. The alias must match the one given
             ' on the line above.
             bucket.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Here field 1 of locationInstance is compared, not field 0 as in the status filter.
			' The index is positional, so reordering the Location entity's fields changes which
			' column is filtered. Nothing throws NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			' Paged variant. Paging values pass straight to the base overload.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in LocationEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="locationInstance">IEntity to use as a filter in the query</param>
		''' <param name="prefetchPathToUse">The path which defines which prefetches to apply to the fetch query.</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Location. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Same shared "Asset_" alias as the paged Location overload.
             bucket.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Same positional field 1 with its current value as the paged Location overload.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			' Unpaged variant that applies prefetchPathToUse instead.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in ManufacturerEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="manufacturerInstance">IEntity to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Manufacturer. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal manufacturerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Manufacturer joins from the aliased "Asset_" table. The alias must match the one
             ' given on the line above.
             bucket.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Field 2 of manufacturerInstance, with its current value, is the compared field. It
			' is a different position than the status, location and vendor filters, so it must
			' follow the Manufacturer entity's own field order. Nothing throws
			' NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in ManufacturerEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="manufacturerInstance">IEntity to use as a filter in the query</param>
		''' <param name="prefetchPathToUse">The path which defines which prefetches to apply to the fetch query.</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Manufacturer. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Same shared "Asset_" alias as the paged Manufacturer overload.
             bucket.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Same positional field 2 as the paged Manufacturer overload.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in VendorEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="vendorInstance">IEntity to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Vendor. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Vendor joins from the aliased "Asset_" table. The alias must match the one given on
             ' the line above.
             bucket.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Field 1 of vendorInstance, with its current value, is compared. The index is
			' positional and tied to the Vendor entity's field order. Nothing throws
			' NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetTypeEntity objects which are related via the AssetEntity with the passed in VendorEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="vendorInstance">IEntity to use as a filter in the query</param>
		''' <param name="prefetchPathToUse">The path which defines which prefetches to apply to the fetch query.</param>
		''' <remarks>Walks AssetTypeEntity->Asset->Vendor. (Alias in resultset: 'Asset_').</remarks>
		Public Function GetMultiUsingVendorCollectionViaAsset(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetTypeEntityBase.Relations.AssetEntityUsingStrAssetTypeId, "Asset_")
             ' Same shared "Asset_" alias as the paged Vendor overload.
             bucket.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Same positional field 1 as the paged Vendor overload.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, prefetchPathToUse)
		End Function

		''' <summary>Determines the connection to use. If transactionToUse is Nothing, a new connection is created, otherwise the connection of the transaction is used.</summary>
		''' <param name="transactionToUse">Transaction to use.</param>
		''' <returns>a ready to use connection object.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Inside a transaction the query must use that transaction's connection so it runs as
			' part of it. With Nothing, a separate connection is used.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new ADO.NET data adapter for use with the GetMultiAsDataTable methods.</summary>
		''' <returns>a new data adapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function


#Region "Included code"

#End Region

    End Class
End Namespace
