Imports System
Imports System.Data
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary> General DAO class for the PurchaseCostTypeEntity. </summary>
	Public Class PurchaseCostTypeDAO
        Inherits DaoBase
		''' <summary> CTor </summary>
		Public Sub New()
            ' The entity name string and the factory both name PurchaseCostTypeEntity and have to
            ' agree. The Access query engine and the lack of an inheritance hierarchy match
            ' PurchaseCostDAO.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "PurchaseCostTypeEntity", new PurchaseCostTypeEntityFactory())
        End Sub

        ''' <summary> CTor, using an inheritanceInfoProvider instance. Only usable with inheritance hierarchies  </summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Passes every collaborator through unchanged, so a caller in this assembly can supply
			' another query engine, factory or inheritance setting.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#Region "Typed GetMulti methods"

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="accountInstance">Related Object instance Account which will act as a filter in the query. Can be empty (no filter)</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' The factory is set before the query runs, so the entities placed in collectionToFill
			' are created through entityFactoryToUse.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			' With accountInstance Nothing, the expression starts empty and only the caller's
			' Filter, if any, restricts the result.
			Dim filterToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys( accountInstance, fieldsToReturn )
			' The caller's Filter is joined with AND, so it narrows the account match and never
			' widens it.
			If Filter IsNot Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If
			Return Me.PerformGetMultiAction( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

#End Region

#Region "GetMultiAsDataTable override"
		''' <summary>
        ''' Retrieves the rows matching the given filter and relations as a DataTable.
        ''' </summary>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
            ' Returns plain rows instead of entities. The filter and relations pass through
            ' unchanged, so no account predicate is added on this path.
            Return Me.PerformGetMultiAsDataTableAction( maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End Region

#Region "Custom DAO code"
		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="currencyInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Joins PurchaseCostType to PurchaseCost on the cost type id and gives the
            ' PurchaseCost side the alias "PurchaseCost_".
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            ' The second join starts from the same "PurchaseCost_" alias, so both alias strings
            ' must stay identical or Currency would not attach to the joined cost rows. The empty
            ' string leaves the Currency side without an alias.
            relations.Add(PurchaseCostEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' currencyInstance must not be Nothing. Its Fields collection is read here, so Nothing
			' throws NullReferenceException, unlike the foreign-key overloads where Nothing means
			' no filter. No value argument is given, so the value held in that field of the
			' instance is what is compared. The field belongs to Currency, which fits the
			' unaliased Currency side of the join: aliasing that side would also require aliasing
			' this predicate.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Uses the paged base overload. pageNumber and pageSize go straight through, and the
			' join relations travel with the filter.
			Return MyBase.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="currencyInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Same join chain as the paged currency overload. Both relations must share the
            ' "PurchaseCost_" alias.
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            ' The Currency side stays unaliased to match the predicate field below.
            relations.Add(PurchaseCostEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' currencyInstance must not be Nothing. The compared value comes from the instance's
			' own field, as in the paged overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' This overload has no paging arguments, so the full matching set is read, limited
			' only by maxNumberOfItemsToReturn. The prefetch path lets related entities load with
			' the cost types.
			Return Me.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="purchaseInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Joins PurchaseCostType to PurchaseCost under the "PurchaseCost_" alias, which the
            ' Purchase join below relies on.
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            ' Starts from the same "PurchaseCost_" alias. The Purchase side is left unaliased so
            ' that the predicate field from purchaseInstance resolves against it.
            relations.Add(PurchaseCostEntity.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' purchaseInstance must not be Nothing, or reading Fields throws
			' NullReferenceException. The compared value is the one held in that field of the
			' given instance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))

			' Uses the paged base overload. pageNumber and pageSize go straight through together
			' with the join relations.
			Return MyBase.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="purchaseInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Same join chain as the paged purchase overload. Both relations must share the
            ' "PurchaseCost_" alias.
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            relations.Add(PurchaseCostEntity.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' purchaseInstance must not be Nothing. The compared value comes from the instance's
			' own field.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))

			' No paging here, so every match is read, up to maxNumberOfItemsToReturn. The prefetch
			' path is applied to the retrieved cost types.
			Return Me.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="vendorInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingVendorCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Joins PurchaseCostType to PurchaseCost under the "PurchaseCost_" alias, which the
            ' Vendor join below relies on.
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            ' Starts from the same "PurchaseCost_" alias. The Vendor side is left unaliased so
            ' that the predicate field from vendorInstance resolves against it.
            relations.Add(PurchaseCostEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' vendorInstance must not be Nothing, or reading Fields throws NullReferenceException.
			' The compared value is the one held in that field of the given instance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' Uses the paged base overload. pageNumber and pageSize go straight through together
			' with the join relations.
			Return MyBase.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostTypeEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostTypeEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="vendorInstance">related Object instance which is used as a filter in the query</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingVendorCollectionViaPurchaseCost(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Same join chain as the paged vendor overload. Both relations must share the
            ' "PurchaseCost_" alias.
            relations.Add(PurchaseCostTypeEntity.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCost_")
            relations.Add(PurchaseCostEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", string.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' vendorInstance must not be Nothing. The compared value comes from the instance's own
			' field.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' No paging here, so every match is read, up to maxNumberOfItemsToReturn. The prefetch
			' path is applied to the retrieved cost types.
			Return Me.GetMulti( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		'''	Removes an existing filtered set of PurchaseCostTypeEntity objects.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="accountInstance">Related Object instance Account which will act as a filter in the query. Can be empty (no filter)</param>
		''' <returns>The number of deleted entities.</returns>
        Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            dim filterToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			' With accountInstance Nothing, the expression stays empty and restricts nothing, so
			' every PurchaseCostType row is deleted.
			filterToUse = CreateFilterUsingForeignKeys( accountInstance, fieldsToReturn )
			Return MyBase.DeleteMulti( containingTransaction, filterToUse )
		End Function

		''' <summary>
		'''	Updates an existing filtered set of PurchaseCostTypeEntity objects.
		''' </summary>
		''' <param name="accountInstance">Related Object instance Account which will act as a filter in the query. Can be empty (no filter)</param>
        ''' <param name="entityWithNewValues">Entity objects with the same type as the objects targeted for updating, containing the new values for the fields of the entities addressed. For optimal performance the fields which have changed should have changed='true', although this is not neccessary.</param>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <returns>The number of entities updated.</returns>
        Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
			' With accountInstance Nothing, the values in entityWithNewValues are written to every
			' PurchaseCostType row.
			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys( accountInstance, fieldsToReturn )
			Return MyBase.UpdateMulti( entityWithNewValues, containingTransaction, filterToUse )
		End Function

        ''' <summary>Determines the connection to use.</summary>
        Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
            ' Both overrides hand off to DbUtils, so connection choice and adapter creation match
            ' PurchaseCostDAO.
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        ''' <summary>Creates a dataadapter and returns it.</summary>
        Protected Overrides Function CreateDataAdapter() As DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

		Private Function CreateFilterUsingForeignKeys(accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            If accountInstance IsNot Nothing Then
                ' The instance must be an AccountEntity or CType throws InvalidCastException.
                ' Index 5 is a position in the field set built for PurchaseCostTypeEntity, so
                ' reordering that entity's fields changes which column is compared. StrAccountId
                ' is read when the filter is built.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, CType(accountInstance, AccountEntity).StrAccountId))
            End If
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
