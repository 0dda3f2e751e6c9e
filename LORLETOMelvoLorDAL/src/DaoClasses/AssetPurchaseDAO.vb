Imports System.Data.SqlTypes
Imports System.Data.Common


Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data-access class for the persistent entity 'AssetPurchase'. 
	''' </summary>
	Public Class AssetPurchaseDAO
		Inherits DaoBase
    

		''' <summary>CTor. Initializes the DAO instance for the AssetPurchase entity.</summary>
		Public Sub New()
			' Each DAO instance gets its own Access-dialect query engine. The entity name and
			' factory must both refer to AssetPurchase, and None marks the entity as outside any
			' inheritance hierarchy.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetPurchaseEntity", New AssetPurchaseEntityFactory())
		End Sub


		''' <summary>CTor. Initializes the DAO instance. </summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <param name="dqeToUse">DynamicQueryEngine instance to use for creating the resultsets needed for fetches</param>
		''' <param name="typeOfInheritance">For internal use, states which type of inheritance this instance is used in</param>		
		''' <param name="entityName">Name of the entity</param>
		''' <param name="entityFactory">Factory to use to create new entity objects</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
		    MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
        
	
#Region "IsExists Methods"
	
  
#End Region

#Region "GetMulti Methods"
    
		''' <summary>Retrieves a collection of entities from the persistent storage, using the filter specified and using the specified related entities as a filter as well. Related entities are referred to using their instance objects and will be used to create a FK filter. Paging parameters can be supplied as well.</summary>
		''' <param name="containingTransaction">The transaction the retrieval has to take part in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval has to return (the 'limit' factor.). Not used if zero.</param>
		''' <param name="sortClauses">Sort clauses when specific sorting is required (SortExpression instance). Can be null</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating entity instances, which have to be added to the collection.</param>
		''' <param name="Filter">The filter clause to use to filter the entities to fetch. Can be null.</param>
		''' <param name="currencyInstance">Related entity instance currency which has to be used as filter.</param>
		''' <param name="vendorInstance">Related entity instance vendor which has to be used as filter.</param>
		''' <param name="warehouseInstance">Related entity instance warehouse which has to be used as filter.</param> 
		''' <param name="pageNumber">Page number to retrieve (pagenumber is 1 based)</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
        Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Set before the fetch so that every entity added to collectionToFill is created by
            ' the supplied factory.
            MyBase.EntityFactoryToUse = entityFactoryToUse
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
            ' A Nothing instance adds no predicate. With all three Nothing, only Filter restricts
            ' the rows, and with Filter also Nothing the fetch is unfiltered.
            Dim relatedEntityFilter As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fields)
            If Filter IsNot Nothing Then
                ' The caller's filter is ANDed onto the foreign-key predicates, so it can only
                ' narrow the result, never widen it.
                relatedEntityFilter.AddWithAnd(Filter)
            End If

            Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, relatedEntityFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function


        ''' <summary>
		''' Retrieves in a DataTable the resultset requested through the parameters supplied. It will apply the sort clauses, the filterclauses and/or relations specified into the query execution.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval has to return (the 'limit' factor.). Not used if zero.</param>
		''' <param name="sortClauses">Sort clauses when specific sorting is required (SortExpression instance). Can be null</param>
		''' <param name="selectFilter">The filter clause to use to filter the entities to fetch. Can be null.</param>
		''' <param name="relations">The relations which have to be walked to construct this query</param>
		''' <param name="pageNumber">Page number to retrieve (pagenumber is 1 based)</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		''' <returns>A DataTable filled with the resultset of the query constructed and executed.</returns>		
        Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' No foreign-key filter is applied here. Rows are limited only by selectFilter,
            ' relations, the item limit and paging.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
        
		''' <summary>Retrieves a collection of entities from the persistent storage, filtered on the related asset. The build query will walk with its joins the relation Asset over relation AssetPurchaseDetail. Paging parameters can be supplied as well.</summary>
		''' <param name="containingTransaction">The transaction the retrieval has to take part in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval has to return (the 'limit' factor.). Not used if zero.</param>
		''' <param name="sortClauses">Sort clauses when specific sorting is required (SortExpression instance). Can be null</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating entity instances, which have to be added to the collection.</param>
		''' <param name="assetInstance">Related entity instance asset which has to be used as filter.</param> 
		''' <param name="pageNumber">Page number to retrieve (pagenumber is 1 based)</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
        Public Function GetMultiUsingAssetCollectionViaAssetPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean					

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
            Dim relations As IRelationCollection = New RelationCollection()
            ' The alias given to the detail end must equal the start alias of the next relation,
            ' or the second join will not chain from this one.
            relations.Add(AssetPurchaseEntity.Relations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId, "AssetPurchaseDetail_")
            ' The asset end is left without an alias (String.Empty) so the unaliased asset
            ' predicate below binds to this joined table.
            relations.Add(AssetPurchaseDetailEntity.Relations.AssetEntityUsingStrAssetId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)
            
		    Dim filter As IPredicateExpression = New PredicateExpression()
            ' No value is passed, so the comparison uses the asset's current StrAssetId.
            ' assetInstance must not be Nothing, or this line throws NullReferenceException.
            filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(AssetFieldIndex.StrAssetId), ComparisonOperator.Equal))

		    ' Both joins are inner joins, so only purchases with at least one detail line
		    ' referencing the asset are returned.
		    Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

		''' <summary>Retrieves a collection of entities from the persistent storage, filtered on the related asset. The build query will walk with its joins the relation Asset over relation AssetPurchaseDetail, using the prefetchPathToUse object. The filter will use FieldValues supplied by the related entity objects.</summary>
		''' <param name="containingTransaction">The transaction the retrieval has to take part in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval has to return (the 'limit' factor.). Not used if zero.</param>
		''' <param name="sortClauses">Sort clauses when specific sorting is required (SortExpression instance). Can be null</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating entity instances, which have to be added to the collection.</param>
		''' <param name="assetInstance">Related entity instance asset which has to be used as filter.</param>
		''' <param name="prefetchPathToUse">The hierarchical structure containing the relations to walk and which related entities to fetch.</param> 
		''' <returns>True if succeeded, false otherwise.</returns>
        Public Function GetMultiUsingAssetCollectionViaAssetPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean					

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
            Dim relations As IRelationCollection = New RelationCollection()
            ' Same join chain as the paged overload: the detail alias must match on both
            ' relations.
            relations.Add(AssetPurchaseEntity.Relations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId, "AssetPurchaseDetail_")
            relations.Add(AssetPurchaseDetailEntity.Relations.AssetEntityUsingStrAssetId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)
            
		    Dim filter As IPredicateExpression = New PredicateExpression()
            ' assetInstance must not be Nothing. The predicate takes its value from the asset's
            ' current StrAssetId.
            filter.Add(New FieldCompareValuePredicate(assetInstance.Fields(AssetFieldIndex.StrAssetId), ComparisonOperator.Equal))

		    ' This overload applies no paging. Only the limit, the sort and the prefetch path
		    ' shape the result.
		    Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


#End Region
		
#Region "Delete Methods"
		''' <summary>Deletes entities from the persistent storage that match the FK filter built from the related entities specified.</summary>
		''' <param name="containingTransaction">The transaction the deletion has to take part in, or Nothing if not applicable.</param>
		''' <param name="currencyInstance">Related entity instance currency which has to be used as filter.</param>
		''' <param name="vendorInstance">Related entity instance vendor which has to be used as filter.</param>
		''' <param name="warehouseInstance">Related entity instance warehouse which has to be used as filter.</param> 
		''' <returns>The amount of rows affected.</returns>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
            Dim keyValues As IPredicateExpression = Nothing
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
            ' With all three instances Nothing the filter holds no predicates, so the delete is
            ' not restricted to any subset of rows.
            keyValues = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fields)
            Return MyBase.DeleteMulti(containingTransaction, keyValues)
        End Function
#End Region

#Region "Update Methods"
		''' <summary>Updates entities directly in the persistent storage that match the FK filter built from the related entities specified.</summary>
		''' <param name="entityWithNewValues">Entity with new values. Fields which aren't marked as changed will not be updated</param>
		''' <param name="containingTransaction">Transaction object to bind the action to, or Nothing.</param>
		''' <param name="currencyInstance">Related entity instance currency which has to be used as filter.</param>
		''' <param name="vendorInstance">Related entity instance vendor which has to be used as filter.</param>
		''' <param name="warehouseInstance">Related entity instance warehouse which has to be used as filter.</param> 
		''' <returns>The amount of rows affected.</returns>
        Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
            Dim relatedEntityFilter As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fields)
            ' Only fields marked as changed on entityWithNewValues are written. As with
            ' DeleteMulti, three Nothing instances give a filter that restricts no rows.
            Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, relatedEntityFilter)
        End Function

#End Region


#Region "Custom DAO code"

        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
            ' Connection selection is delegated to DbUtils, which receives the transaction so a
            ' call inside a transaction can use that transaction's connection.
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function
        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            ' Adapter creation is delegated to DbUtils, alongside connection selection.
            Return DbUtils.CreateDataAdapter()
        End Function
#End Region

#Region "Included code"

#End Region

        ''' <summary>
        ''' Builds an AND-combined equality filter on the foreign-key columns from whichever related
        ''' instances are supplied. Each non-Nothing instance must be of the matching entity type,
        ''' or CType throws InvalidCastException. For example, with currency and vendor given and
        ''' warehouse Nothing, the result is StrCurrencyId = currency's id AND StrVendorId =
        ''' vendor's id.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
            Dim toReturn As IPredicateExpression = New PredicateExpression()
            If currencyInstance IsNot Nothing Then
                ' The id is read from the instance when the filter is built. Predicates are added
                ' with the expression's default AND.
                toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AssetPurchaseFieldIndex.StrCurrencyId), ComparisonOperator.Equal, (CType(currencyInstance,CurrencyEntity)).StrCurrencyId))
            End If

            If vendorInstance IsNot Nothing Then
                toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AssetPurchaseFieldIndex.StrVendorId), ComparisonOperator.Equal, (CType(vendorInstance,VendorEntity)).StrVendorId))
            End If

            If warehouseInstance IsNot Nothing Then
                toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AssetPurchaseFieldIndex.StrWarehouseId), ComparisonOperator.Equal, (CType(warehouseInstance,WarehouseEntity)).StrWarehouseId))
            End If

            ' An empty expression is returned when every instance is Nothing. Callers then get no
            ' foreign-key restriction.
            Return toReturn
        End Function

    End Class
End Namespace
