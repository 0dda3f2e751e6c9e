Imports System.Data.SqlTypes
Imports System.Data.Common


Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data-access class for the persistent entity 'AssetPurchaseDetail'. 
	''' </summary>
	Public Class AssetPurchaseDetailDAO
		Inherits DaoBase
    

		''' <summary>CTor. Initializes the DAO instance for the AssetPurchaseDetail entity.</summary>
		Public Sub New()
			' Each DAO instance gets its own Access-dialect query engine. The entity name and
			' factory must both refer to AssetPurchaseDetail.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetPurchaseDetailEntity", New AssetPurchaseDetailEntityFactory())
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
		''' <param name="assetInstance">Related entity instance asset which has to be used as filter.</param>
		''' <param name="assetPurchaseInstance">Related entity instance assetPurchase which has to be used as filter.</param> 
		''' <param name="pageNumber">Page number to retrieve (pagenumber is 1 based)</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
        Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal assetInstance As IEntity, ByVal assetPurchaseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Set before the fetch so that every entity added to collectionToFill is created by
            ' the supplied factory.
            MyBase.EntityFactoryToUse = entityFactoryToUse
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseDetailEntity)
            ' A Nothing instance adds no predicate. With both Nothing, only Filter restricts the
            ' rows, and with Filter also Nothing the fetch is unfiltered.
            Dim relatedEntityFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetInstance, assetPurchaseInstance, fields)
            If Filter IsNot Nothing Then
                ' The caller's filter is ANDed onto the foreign-key predicates, so it can only
                ' narrow the result.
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
		


#End Region
		
#Region "Delete Methods"
		''' <summary>Deletes entities from the persistent storage that match the FK filter built from the related entities specified.</summary>
		''' <param name="containingTransaction">The transaction the deletion has to take part in, or Nothing if not applicable.</param>
		''' <param name="assetInstance">Related entity instance asset which has to be used as filter.</param>
		''' <param name="assetPurchaseInstance">Related entity instance assetPurchase which has to be used as filter.</param> 
		''' <returns>The amount of rows affected.</returns>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity, ByVal assetPurchaseInstance As IEntity) As Integer
            Dim keyValues As IPredicateExpression = Nothing
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseDetailEntity)
            ' With both instances Nothing the filter holds no predicates, so the delete is not
            ' restricted to any subset of detail rows. Passing only assetPurchaseInstance removes
            ' every line of that purchase.
            keyValues = CreateFilterUsingForeignKeys(assetInstance, assetPurchaseInstance, fields)
            Return MyBase.DeleteMulti(containingTransaction, keyValues)
        End Function
#End Region

#Region "Update Methods"
		''' <summary>Updates entities directly in the persistent storage that match the FK filter built from the related entities specified.</summary>
		''' <param name="entityWithNewValues">Entity with new values. Fields which aren't marked as changed will not be updated</param>
		''' <param name="containingTransaction">Transaction object to bind the action to, or Nothing.</param>
		''' <param name="assetInstance">Related entity instance asset which has to be used as filter.</param>
		''' <param name="assetPurchaseInstance">Related entity instance assetPurchase which has to be used as filter.</param> 
		''' <returns>The amount of rows affected.</returns>
        Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity, ByVal assetPurchaseInstance As IEntity) As Integer
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseDetailEntity)
            Dim relatedEntityFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetInstance, assetPurchaseInstance, fields)
            ' Only fields marked as changed on entityWithNewValues are written. Two Nothing
            ' instances give a filter that restricts no rows.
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
            Return DbUtils.CreateDataAdapter()
        End Function
#End Region

#Region "Included code"

#End Region

        ''' <summary>
        ''' Builds an AND-combined equality filter on the detail's foreign keys. assetInstance must
        ''' be an AssetEntity and assetPurchaseInstance an AssetPurchaseEntity, or CType throws
        ''' InvalidCastException. For example, supplying both yields StrAssetId = asset's id AND
        ''' StrAssetPurchaseId = purchase's id, which matches that asset's lines within one
        ''' purchase.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(ByVal assetInstance As IEntity, ByVal assetPurchaseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
            Dim toReturn As IPredicateExpression = New PredicateExpression()
            If assetInstance IsNot Nothing Then
                toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AssetPurchaseDetailFieldIndex.StrAssetId), ComparisonOperator.Equal, (CType(assetInstance,AssetEntity)).StrAssetId))
            End If

            If assetPurchaseInstance IsNot Nothing Then
                toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId), ComparisonOperator.Equal, (CType(assetPurchaseInstance,AssetPurchaseEntity)).StrAssetPurchaseId))
            End If

            ' An empty expression is returned when both instances are Nothing. Callers then get no
            ' foreign-key restriction.
            Return toReturn
        End Function

    End Class
End Namespace
