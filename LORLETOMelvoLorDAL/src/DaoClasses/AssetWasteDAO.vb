Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary> General DAO class for the AssetWasteEntity.</summary>
    Public Class AssetWasteDAO
		Inherits DaoBase

        ''' <summary>
        ''' Same setup as the asset type DAO: Access query engine, AssetWasteEntity factory, no
        ''' inheritance hierarchy.
        ''' </summary>
        Public Sub New()
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetWasteEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory())
        End Sub

        ''' <summary>Overload which enables to specify the Inheritance info provider to use and the EntityFactory to use</summary>
        ''' <param name="inheritanceInfoProviderToUse">Inheritance info provider</param>
        ''' <param name="dqeToUse">The Dynamic Query Engine</param>
        ''' <param name="typeOfInheritance">The type of inheritance.</param>
        ''' <param name="entityName">Name of the entity.</param>
        ''' <param name="entityFactory">The entity factory.</param>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>Retrieves the entity collection with objects which match the filter, using either the passed in Transaction object, or otherwise a new database connection.</summary>
        ''' <param name="containingTransaction">The transaction to use to retrieve this collection. May be Nothing/Null, which results in an independent query.</param>
        ''' <param name="collectionToFill">The collection to fill</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, the GeneralDAOSettings.DefaultMaxPageSize will be used.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Ignored when set to null</param>
        ''' <param name="entityFactoryToUse">Factory which will produce empty, new entity objects when inheritance is in effect.</param>
        ''' <param name="Filter">Predicate expression used as a filter</param>
        ''' <param name="warehouseInstance">IEntity instance to base a filter on</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise.</returns>
        ''' <remarks>No relations are walked with this method. Only entities of type AssetWasteEntity or a derived Entity will be retrieved.</remarks>
        Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, _
                                ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim toReturn As Boolean
            ' The factory is stored on the DAO instance rather than passed to the fetch. It must
            ' therefore be set before PerformGetMultiAction, and it stays set for later calls on
            ' this same instance.
            MyBase.EntityFactoryToUse = entityFactoryToUse
            Dim fieldstoreturn As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)
            ' With warehouseInstance Nothing the returned filter is empty, so only Filter
            ' restricts the rows. With both Nothing, every AssetWaste row is fetched, up to
            ' maxNumberOfItemsToReturn.
            Dim filterUsingFK As IPredicateExpression = CreateFilterUsingForeignKeys(warehouseInstance, fieldstoreturn)
            If Filter IsNot Nothing Then
                ' Filter is joined with AND, so it can only narrow the warehouse result, never
                ' widen it.
                filterUsingFK.AddWithAnd(Filter)
            End If
            ' Relations and the two other optional arguments are Nothing. Filter and sortClauses
            ' may therefore use only AssetWaste fields, because a field from a related entity
            ' would need a join this call never adds.
            toReturn = MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsingFK, Nothing, Nothing, Nothing, pageNumber, pageSize)
            Return toReturn
        End Function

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
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function


		''' <summary>Retrieves in an EntityCollection all AssetWasteEntity objects which are related via the AssetWasteDetailEntity with the passed in AssetEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="assetInstance">IEntity to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Walks AssetWasteEntity->AssetWasteDetail->Asset. (Alias in resultset: 'AssetWasteDetail_').</remarks>
		Public Function GetMultiUsingAssetCollectionViaAssetWasteDetail(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal assetInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)

 	        Dim bucket As New RelationCollection()
             ' AssetWasteDetail joins under the alias "AssetWasteDetail_". The next relation must
             ' reuse it for its start side.
             bucket.Add(AssetWasteEntityBase.Relations.AssetWasteDetailEntityUsingStrAssetWasteId, "AssetWasteDetail_")
             bucket.Add(AssetWasteDetailEntityBase.Relations.AssetEntityUsingStrAssetId, "AssetWasteDetail_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			' Compares against the current value of field 1 of assetInstance. The index is
			' positional, and Nothing throws NullReferenceException.
			filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(1), ComparisonOperator.Equal))
			' MyBase pins the base overload that takes a relation collection. This class declares
			' its own GetMulti with the same number of parameters, which takes a warehouse entity
			' in that position.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an EntityCollection all AssetWasteEntity objects which are related via the AssetWasteDetailEntity with the passed in AssetEntity.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent query.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entities found. EntityFactory has to match the entity requested. If the passed in collection contains objects the fetched Entities will be appended to these objects.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return.</param>
		''' <param name="sortClauses">ISortExpression object which will be applied to the query for sorting the results of the query. Ignored if null.</param>
		''' <param name="entityFactoryToUse">The entity factory instance to use, when creating entity objects to load.</param>
		''' <param name="assetInstance">IEntity to use as a filter in the query</param>
		''' <param name="prefetchPathToUse">The path which defines which prefetches to apply to the fetch query.</param>
		''' <remarks>Walks AssetWasteEntity->AssetWasteDetail->Asset. (Alias in resultset: 'AssetWasteDetail_').</remarks>
		Public Function GetMultiUsingAssetCollectionViaAssetWasteDetail(ByVal containingTransaction as ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                 ByVal assetInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)

 	        Dim bucket As New RelationCollection()
             bucket.Add(AssetWasteEntityBase.Relations.AssetWasteDetailEntityUsingStrAssetWasteId, "AssetWasteDetail_")
             bucket.Add(AssetWasteDetailEntityBase.Relations.AssetEntityUsingStrAssetId, "AssetWasteDetail_", String.Empty, JoinHint.None)

			Dim filter as IPredicateExpression = new PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(1), ComparisonOperator.Equal))
			' With eight arguments this resolves to the base prefetch overload, so no paging
			' applies.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, bucket, prefetchPathToUse)
		End Function



		''' <summary>Deletes via a relation of type '1:n' from the persistent storage using the passed in IEntity object, within the passed in transaction if any.</summary>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent action.</param>
		''' <param name="warehouseInstance">IEntity to use to retrieve to-be-deleted entities</param>
		''' <returns>the number of deleted entities</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal warehouseInstance as IEntity) As Integer
			Dim filterUsingFK as IPredicateExpression
			Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)
			' With warehouseInstance Nothing the filter is empty, so the delete is then not
			' limited to one warehouse.
			filterUsingFK = CreateFilterUsingForeignKeys(warehouseInstance, fieldsOfReturnedEntity)
            Return MyBase.DeleteMulti(containingTransaction, filterUsingFK)
		End Function

		''' <summary>Updates via a relation of type '1:n' in the persistent storage using the IEntity passed as a guideline, within the passed in transaction if any.</summary>
		''' <param name="entityWithNewValues">Entity of type AssetWasteEntity which holds the new value(s) to update. The value of the FK field will determine which entities to update</param>
		''' <param name="containingTransaction">The transaction to use. May be Nothing/Null, which results in an independent action.</param>
		''' <param name="warehouseInstance">IEntity which will be used as a guideline to determine which entity has to be updated with the values specified</param>
		''' <remarks>All entities retrieved which have the same value in the field specified as FK field in the passed in Entity instance will be updated with the values found in that instance.</remarks>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues as IEntity, ByVal containingTransaction as ITransaction, ByVal warehouseInstance as IEntity) As Integer
			Dim fieldsOfReturnedEntity as IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)
			' Rows are chosen only by the warehouse ID taken from warehouseInstance, not by any
			' value held in entityWithNewValues. With Nothing the filter is empty, so the update
			' is not limited to one warehouse.
			Dim filterUsingFK as IPredicateExpression = CreateFilterUsingForeignKeys(warehouseInstance, fieldsOfReturnedEntity)
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingFK)
		End Function

		''' <summary>Determines the connection to use. If transactionToUse is Nothing, a new connection is created, otherwise the connection of the transaction is used.</summary>
		''' <param name="transactionToUse">Transaction to use.</param>
		''' <returns>a ready to use connection object.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Inside a transaction this reuses the transaction's connection so the action runs as
			' part of it. With Nothing, a separate connection is used.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new ADO.NET data adapter for use with the GetMultiAsDataTable methods.</summary>
		''' <returns>a new data adapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which filters on the foreign key field pointing to the passed in warehouse.</summary>
		''' <param name="warehouseInstance">IEntity instance to base the filter on. May be Nothing, which results in an empty filter.</param>
		''' <param name="fieldsToReturn">IEntityFields implementation which forms the definition of the fieldset of the target entity.</param>
		''' <returns>A fully created PredicateExpression object</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' A fresh expression is built on each call, so callers can append predicates to it (as
			' GetMulti does with AddWithAnd) without affecting other calls.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			If warehouseInstance IsNot Nothing Then
				' Field 5 of the AssetWaste field set is compared with the warehouse's
				' StrWarehouseId. The index is positional, so it must stay aligned with the
				' entity's field order. The CType throws InvalidCastException when
				' warehouseInstance is not a WarehouseEntity.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, CType(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If
			Return selectFilter
		End Function


#Region "Included code"

#End Region

    End Class
End Namespace
