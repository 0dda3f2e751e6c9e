Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for the table 'AssetDepreciation'.</summary>
	Public Class AssetDepreciationDAO
		Inherits DaoBase

		''' <summary>Creates a new AssetDepreciationDAO instance.</summary>
		Public Sub New()
			' The entity sits in no inheritance hierarchy, and the Access query engine means the
			' generated SQL follows Access syntax.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "AssetDepreciationEntity", New AssetDepreciationEntityFactory())
		End Sub

		''' <summary>Creates a new AssetDepreciationDAO instance.</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <param name="dqeToUse">The dynamic query engine to use.</param>
		''' <param name="typeOfInheritance">The type of inheritance.</param>
		''' <param name="entityName">Name of the entity.</param>
		''' <param name="entityFactory">The entity factory.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own provider, query engine, entity name and
			' factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Dynamically returns all related data to the passed entity of type 'AssetDepreciationEntity' matching the PK fields of the passed entity. Entity fields used as filter for this method will be ignored. </summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of objects to return. If 0, no limitation is specified.</param>
		''' <param name="sortClauses">The sort specification to apply to the fetch query.</param>
		''' <param name="entityFactoryToUse">Factory for creating entity objects.</param>
		''' <param name="Filter">An optional filter predicate to filter the result set in addition to the filter created from the passed related entity</param>		
		''' <param name="assetInstance">Parameter which determines which entity objects to retrieve; if it is instantiated with a valid entity, only related entities will be returned. Pass in Nothing if not applicable.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>	
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, _
			ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
			ByVal Filter As IPredicateExpression, ByVal assetInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' The factory stays set on this DAO for later calls until it is assigned again.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetDepreciationEntity)
			' With assetInstance given, only depreciation rows of that asset match. With Nothing,
			' the filter is empty and every row qualifies.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetInstance, fieldsToReturn)

			' The caller's Filter is joined with AND, so it narrows the asset match and cannot
			' widen it.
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

			' This is a direct pass-through. Aliases used in selectFilter must match those in
			' relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

		End Function


		''' <summary>Deletes entities from the persistent storage using the predicate expression specified and depending on the fields set in the entities. Uses an entity as a filter (objects will be deleted for all objects which are related to this entity) </summary>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="assetInstance">Used as a filter for the objects to delete; will delete all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <returns>The amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity) As Integer
			' First create the fields to return. Then filter via the CreateFilterUsingForeignKeys Method the predicate. Forward to normal DeleteMulti


			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetDepreciationEntity)
			' With assetInstance Nothing, no row is excluded, and the delete covers every
			' depreciation row. Otherwise, only that asset's rows are deleted.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetInstance, fieldsToReturn)

			' The returned count is the number of deleted rows. Zero means no match, not a
			' failure.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function


		''' <summary>Updates entities directly in the persistent storage, without having to fetch the entity first. Any entity of the type of the <i>entityWithNewValues</i> can be updated, using the set expressions and a predicate expression. This overload uses an entity as a filter (objects will be updated for all objects which are related to this entity) </summary>
		''' <param name="entityWithNewValues">Entity with one or more new values set for some of its fields. </param>
		''' <param name="containingTransaction">The transaction the action has to take place in, or Nothing if not applicable.</param>
		''' <param name="assetInstance">Used as a filter for the objects to update; will update all objects which are related to this entity. Pass Nothing if not applicable</param>
		''' <returns>The amount of updated rows</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal assetInstance As IEntity) As Integer
			' First create the fields to return. Then filter via the CreateFilterUsingForeignKeys Method the predicate. Forward to normal UpdateMulti

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetDepreciationEntity)
			' This builds the same filter as DeleteMulti. With assetInstance Nothing, every
			' depreciation row receives the new values.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(assetInstance, fieldsToReturn)

			' Only fields changed on entityWithNewValues are written. The count comes back as zero
			' when nothing matched.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary> Determines the connection to use for the specified transaction. If the transaction is not null, it will return the connectino the transaction has to use. If it is null, it will create a new connection, based on the preferences in the runtime configuration file</summary>
		''' <param name="transactionToUse">Transaction to use.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' The connection comes from DbUtils. A passed transaction makes the statement use that
			' transaction's connection.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary> Creates a new DataAdapter object and returns it </summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function		
		
		''' <summary> Creates a new filter by examining Foreign Key fields and retrieves those elements indicated by these fields. </summary>
		''' <param name="fieldsToReturn">The fields to return.</param>
		''' <param name="assetInstance">Instance of the related entity to use for the Create. </param>
		''' <returns>The the Filter.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal assetInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' The expression is always created, so the result is never Nothing, even when no asset
			' is given.
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			If assetInstance IsNot Nothing Then
			    ' assetInstance must be an AssetEntity, or DirectCast throws. Only its StrAssetId
			    ' is read, and the index must equal the position of the asset foreign-key field in
			    ' the depreciation field set.
			    toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(assetInstance, AssetEntity).StrAssetId)) 
			End If
			
			Return toReturn
		End Function			
				
	End Class

End Namespace
