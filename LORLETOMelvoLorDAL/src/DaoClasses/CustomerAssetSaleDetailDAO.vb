Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace DaoClasses
''' <summary>
''' Data access for CustomerAssetSaleDetail rows, the lines of a customer asset sale. Fetch, delete
''' and update are narrowed by the related Asset or CustomerAssetSale through the foreign-key filter
''' builder below.
''' </summary>
Public Class CustomerAssetSaleDetailDAO
	Inherits DaoBase

	Public Sub New()
		' InheritanceHierarchyType.None fetches the detail line as a single entity type. The
		' factory given here is the default and can be replaced by GetMulti.
		MyBase.New(HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "CustomerAssetSaleDetailEntity", New FactoryClasses.CustomerAssetSaleDetailEntityFactory())
	End Sub

	Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub

	''' <summary> Retrieves in the given collection the entities of type CustomerAssetSaleDetailEntity</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="collectionToFill">Collection to fill with the entity objects, retrieved from the persistent storage</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified.</param>
	''' <param name="entityFactoryToUse">The entity factory which will build the entity objects.</param>
	''' <param name="Filter">Extra filter to limit the resultset, can be null. </param>
	''' <param name="assetInstance">Instance to filter on based on a m:1 relation to Asset</param>
	''' <param name="customerAssetSaleInstance">Instance to filter on based on a m:1 relation to CustomerAssetSale</param>
	''' <param name="pageNumber">Page number to retrieve, 1 based. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <param name="pageSize">Page size of the page to retrieve. Suppose the query would retrieve 100 rows, with a page size of 10 you could retrieve page 1 to 10.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal assetInstance As IEntity, ByVal customerAssetSaleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' The factory is stored on the DAO, so it remains in effect for later fetches on this
		' instance. It is set before the fetch so the rows are built with it.
		MyBase.EntityFactoryToUse = entityFactoryToUse
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleDetailEntity)
		' The asset and sale predicates are combined first, then the caller's Filter is added with
		' AND. If everything is Nothing, no condition is added and all detail lines come back,
		' subject to the cap and paging.
		Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(assetInstance, customerAssetSaleInstance, fieldsToUse)
		If Not Filter Is Nothing Then
			filterToUse.AddWithAnd(Filter)
		End If
		Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

	''' <summary> Retrieves in the given collection a projection of a set of fields into a datatable. Projection will take place according to the parameter fieldsToReturn, which colums are added to the user-specified projection. The definition of the projection data columns are specified in resultFieldList. Using this method rather than GetMulti will take an approach of loading and projecting fields of related entities into the passed collection rather than load the graphs of those related entities in full into the collection.</summary>
	''' <param name="selectFilter">The filter on sub-levels of related entities to apply when loading and projecting the fields into the collection. An example of this is to do something like [CollectionOnFather.ProjectionDataField] = 5. </param>
	''' <param name="relations">The relations to walk to get to get the related fields to project so the relations from the Father entity to relatedentity.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not present, no sorting is specified. Only fields mentioned in the ResultFields or part of the fields to return in the full entity field vector can be used for sorting. Use expressions to define a mapping or expression for a field in ResultFields or the full entity field vector.</param>
	''' <returns>a datatable with the result, filled with the data requested.</returns>
	Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function

	''' <summary> Deletes from the persistent storage all CustomerAssetSaleDetail entities which have a 'm:1' related Asset  entities relation refering to a Single Asset  entitys (by the supplied instance) or are related to a Multiple CustomerAssetSale  entity which points to the single CustomerAssetSale.</summary>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="assetInstance">Instance to filter on based on the related m:1 relation to Asset</param>
	''' <param name="customerAssetSaleInstance">Instance to filter on based on the related m:1 relation to CustomerAssetSale</param>
	''' <returns>Amount of affected rows by the query.</returns>
	Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity, ByVal customerAssetSaleInstance As IEntity) As Integer
		Dim filter As IPredicateExpression
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleDetailEntity)
		' Passing only customerAssetSaleInstance removes every line of that sale, while passing
		' both removes only that sale's lines for that asset. If both are Nothing the filter is
		' empty, so nothing limits the delete.
		filter = Me.CreateFilterUsingForeignKeys(assetInstance, customerAssetSaleInstance, fieldsToUse)

		Return MyBase.DeleteMulti(containingTransaction, filter)
	End Function


	''' <summary> Updates all CustomerAssetSaleDetail entities which have a 'm:1' related Asset  entities relation refering to a Single Asset  entitys (by the supplied instance) or are related to a Multiple CustomerAssetSale  entity which points to the single CustomerAssetSale, with the values of the supplied entity.</summary>
	''' <param name="entityWithNewValues">Entity which holds the new values for the entities to update.</param>
	''' <param name="containingTransaction">The transaction object to use for executing the actual query. "NULL" is not allowed.</param>
	''' <param name="assetInstance">Instance to filter on based on the related m:1 relation to Asset</param>
	''' <param name="customerAssetSaleInstance">Instance to filter on based on the related m:1 relation to CustomerAssetSale</param>
	''' <returns>Amount of affected rows by the query.</returns>
	Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity, ByVal customerAssetSaleInstance As IEntity) As Integer
		Dim fieldsToUse As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleDetailEntity)
		' Uses the same filter as DeleteMulti. Matched lines take their new values from
		' entityWithNewValues, and the count of affected rows is returned.
		Dim filter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(assetInstance, customerAssetSaleInstance, fieldsToUse)

		Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
	End Function

	''' <summary> Creates the filter using the supplied relationvalues, so the update/delete filter is formed to filter out entities which are related to the supplied entities trough the FK fields in the passed in relatedEntity</summary>
	''' <param name="assetInstance">Instance to filter on based on a m:1 relation to Asset</param>
	''' <param name="customerAssetSaleInstance">Instance to filter on based on a m:1 relation to CustomerAssetSale</param>
	''' <param name="fieldsToReturn">The baseline of fields to use in the update/delete statement. From these fields the relation field is chosen to create the filter.</param>
	''' <returns>a filter for delete/update queries which filter out entities which are posibly related to the suplied entitys trough FK fields. </returns>
	Private Function CreateFilterUsingForeignKeys(ByVal assetInstance As IEntity, ByVal customerAssetSaleInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
		' Each non-Nothing instance adds one equality predicate, joined with AND. For example,
		' asset A1 with sale S1 matches only the lines of S1 that reference A1.
		Dim toReturn As IPredicateExpression = New PredicateExpression()
		If Not assetInstance Is Nothing Then
			' Indices 4 and 1 are positions in the CustomerAssetSaleDetail field set and must
			' track that entity's field order. The ids are read from the instance properties, and
			' an instance of another entity type throws InvalidCastException.
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, DirectCast(assetInstance, AssetEntity).StrAssetId))
		End If
		If Not customerAssetSaleInstance Is Nothing Then
			toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, DirectCast(customerAssetSaleInstance, CustomerAssetSaleEntity).StrCustomerAssetSaleId))
		End If

		Return toReturn
	End Function


	Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
		' The transaction is handed on unchanged, so the choice of connection for it is made by
		' DbUtils, the same helper the other DAOs here use.
		Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End Function

	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		Return HelperClasses.DbUtils.CreateDataAdapter()
	End Function

End Class ' End Class
End Namespace
