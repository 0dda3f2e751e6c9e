Imports System
Imports System.Data
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary> General DAO class for the PurchaseCostEntity. </summary>
	Public Class PurchaseCostDAO
        Inherits DaoBase
		''' <summary> CTor </summary>
		Public Sub New()
            ' The entity name string and the factory both name PurchaseCostEntity and have to
            ' agree. Queries are built by the Access query engine. InheritanceHierarchyType.None
            ' means rows are not checked for a subtype.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "PurchaseCostEntity", new PurchaseCostEntityFactory())
        End Sub

        ''' <summary> CTor, using an inheritanceInfoProvider instance. Only usable with inheritance hierarchies  </summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Passes every collaborator through unchanged, so a caller in this assembly can supply
			' another query engine, factory or inheritance setting.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#Region "Typed GetMulti methods"

		''' <summary>
		'''	Retrieves a filtered set of PurchaseCostEntity objects and returns these in the collectionToFill collection object given.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="entityFactoryToUse">Entity Factory to be used for creating the Entity objects in <paramref name=" collectionToFill"/>. typically a EntityFactory object which generates the correct subtype for PurchaseCostEntity.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval query should return. Controls TOP clause. Set to a value smaller than 1 to ignore this limitation.</param>
		''' <param name="sortClauses">An object which contains the sort clauses.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="currencyInstance">Related Object instance Currency which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseInstance">Related Object instance Purchase which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseCostTypeInstance">Related Object instance PurchaseCostType which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="vendorInstance">Related Object instance Vendor which will act as a filter in the query. Can be empty (no filter)</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseCostTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' The factory is set before the query runs, so the entities placed in collectionToFill
			' are created through entityFactoryToUse.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostEntity)
			' Foreign-key predicates are built first. Any related instance left as Nothing adds no
			' predicate.
			Dim filterToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys( currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, fieldsToReturn )
			' The caller's Filter is joined with AND, so it can only narrow the foreign-key result
			' and never widen it. When Filter is Nothing, only the foreign-key predicates apply.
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
            ' unchanged, so no foreign-key predicates are added on this path.
            Return Me.PerformGetMultiAsDataTableAction( maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End Region

#Region "Custom DAO code"
		''' <summary>
		'''	Removes an existing filtered set of PurchaseCostEntity objects.
		''' </summary>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
		''' <param name="currencyInstance">Related Object instance Currency which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseInstance">Related Object instance Purchase which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseCostTypeInstance">Related Object instance PurchaseCostType which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="vendorInstance">Related Object instance Vendor which will act as a filter in the query. Can be empty (no filter)</param>
		''' <returns>The number of deleted entities.</returns>
        Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseCostTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            dim filterToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostEntity)
			' If all four instances are Nothing, the expression stays empty and restricts nothing,
			' so every PurchaseCost row is deleted.
			filterToUse = CreateFilterUsingForeignKeys( currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, fieldsToReturn )
			Return MyBase.DeleteMulti( containingTransaction, filterToUse )
		End Function

		''' <summary>
		'''	Updates an existing filtered set of PurchaseCostEntity objects.
		''' </summary>
		''' <param name="currencyInstance">Related Object instance Currency which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseInstance">Related Object instance Purchase which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="purchaseCostTypeInstance">Related Object instance PurchaseCostType which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="vendorInstance">Related Object instance Vendor which will act as a filter in the query. Can be empty (no filter)</param>
		''' <param name="containingTransaction">The Transaction object, containing the connection which should be used to execute this query.</param>
        ''' <param name="entityWithNewValues">Entity objects with the same type as the objects targeted for updating, containing the new values for the fields of the entities addressed. For optimal performance the fields which have changed should have changed='true', although this is not neccessary.</param>
		''' <returns>The number of entities updated.</returns>
        Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseCostTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostEntity)
			' Same rule as the delete: with all four instances Nothing, the values in
			' entityWithNewValues are written to every PurchaseCost row.
			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys( currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, fieldsToReturn )
			Return MyBase.UpdateMulti( entityWithNewValues, containingTransaction, filterToUse )
		End Function

        ''' <summary>Determines the connection to use.</summary>
        Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
            ' Both overrides hand off to DbUtils, so connection choice and adapter creation match
            ' the other DAO that uses the same calls.
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        ''' <summary>Creates a dataadapter and returns it.</summary>
        Protected Overrides Function CreateDataAdapter() As DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

		Private Function CreateFilterUsingForeignKeys(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, purchaseCostTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' Each non-Nothing instance adds one equality predicate, and Add joins them with AND.
            ' Passing a currency and a vendor matches only rows that carry both ids.
            If currencyInstance IsNot Nothing Then
                ' The instance must be a CurrencyEntity or CType throws InvalidCastException.
                ' Index 6 is a position in the field set built for PurchaseCostEntity, so
                ' reordering that entity's fields changes which column is compared. StrCurrencyId
                ' is read when the filter is built, so later changes to the instance do not affect
                ' it.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
            End If
            If purchaseInstance IsNot Nothing Then
                ' Same rules as the currency predicate: the instance must be a PurchaseEntity, and
                ' index 10 depends on the PurchaseCostEntity field order.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(10), ComparisonOperator.Equal, CType(purchaseInstance, PurchaseEntity).StrPurchaseId))
            End If
            If purchaseCostTypeInstance IsNot Nothing Then
                ' The instance must be a PurchaseCostTypeEntity. Index 7 depends on the same field
                ' order.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(7), ComparisonOperator.Equal, CType(purchaseCostTypeInstance, PurchaseCostTypeEntity).StrPurchaseCostTypeId))
            End If
            If vendorInstance IsNot Nothing Then
                ' The instance must be a VendorEntity. Index 3 depends on the same field order.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, CType(vendorInstance, VendorEntity).StrVendorId))
            End If
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
