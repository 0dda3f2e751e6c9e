Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
    ''' <summary>
    ''' Data access object for CustomerSaleEntity rows, with queries built by the Access query
    ''' engine. Every filter, update and delete method here narrows rows only by equality on the
    ''' keys of the related entities passed in.
    ''' </summary>
    Public Class CustomerSaleDAO
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

        ''' <summary> CTor</summary>
        Public Sub New()
            ' No inheritance hierarchy is used, so every fetched row becomes a plain
            ' CustomerSaleEntity made by the matching factory.
            MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "CustomerSaleEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleEntityFactory())
        End Sub
        
        ''' <summary> CTor, using custom created classes. Not for normal use. </summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>Retrieves in a given ITransaction object a filtered set of Entity objects. It will use the factory
        ''' passed in to produce the proper entity object. If you want to use a sort on the resultset, you should pass in a SortExpression instance with the
        ''' right SortClauses present. Using syntax e.g. With SortExpression1 = New SortExpression(SortClause1) + SortClause2. </summary>
        ''' <remarks>A relatedEntity object is used as a filter on the main table.</remarks>
        Public Overloads Function [GetMulti](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) as Boolean
            ' This sets instance state, so the factory passed here is still in effect for later
            ' calls on the same DAO object.
            Me.EntityFactoryToUse = entityFactoryToUse
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
            ' Each related instance that is not Nothing adds one equality test. If all four are
            ' Nothing, the expression is empty and only Filter, if given, limits the rows.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)
            If Filter IsNot Nothing Then
                ' Filter is joined with AND, so it can only narrow the key filter, never widen it.
                filterUsingFKs.AddWithAnd(Filter)
            End IF

            ' No relations or prefetch path are passed, so Filter may only refer to CustomerSale
            ' fields. A field from another entity has no join to reach it.
            return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsingFKs, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves the Entities as a DataTable with the given filters.</summary>
        ''' <remarks>This method is used for paging purposes</remarks>
        Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) as DataTable
            return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
        
        ''' <summary>Gets a batch of filtered CustomerSaleEntity entities, sorted according to the parameters and using the relations specified, and will fill the collection passed in.</summary>
        ''' <param name="containingTransaction">The transaction object containing the transaction to use for the requested action or Nothing if no transaction is used.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. 0 Is allowed, which will cause the Dao to return no elements in the collection.</param>
        ''' <param name="sortClauses">Specification of the sort order(s) of the resulting collection. Pass Nothing to leave resultset unordered.</param>
        ''' <param name="entityFactoryToUse">The factory to use to produce new instances of entity objects.</param>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as an 'applied' filter on a related entity of this method</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function [GetMultiUsingInventoryItemCollectionViaCustomerSaleDetail](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) as Boolean
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new PredicateExpression()
            dim relationsToUse as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Joins each sale to its detail rows under the alias "CustomerSaleDetail_".
            relationsToUse.Add(CustomerSaleEntityBase.Relations.CustomerSaleDetailEntityUsingStrCustomerSaleId, "CustomerSaleDetail_")
            ' This join must start from the same alias as the one above, or it will not chain
            ' through the same detail rows. The empty end alias leaves InventoryItem unaliased,
            ' which is what the unaliased predicate below expects.
            relationsToUse.Add(CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerSaleDetail_", String.Empty, JoinHint.None)

            ' The predicate has no explicit value, so it compares against the current value of
            ' that field on the instance passed in. Unlike the key filter helper, this does not
            ' check for Nothing, so inventoryItemInstance is required.
            filterUsingFKs.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
            ' Hands the joined filter to the base overload that takes relations and paging.
            return me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingFKs, relationsToUse, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a batch of filtered CustomerSaleEntity entities, sorted according to the parameters and using the relations specified, and will fill the collection passed in. This method will allow you to prefetch related elements as well</summary>
        ''' <param name="containingTransaction">The transaction object containing the transaction to use for the requested action or Nothing if no transaction is used.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. 0 Is allowed, which will cause the Dao to return no elements in the collection.</param>
        ''' <param name="sortClauses">Specification of the sort order(s) of the resulting collection. Pass Nothing to leave resultset unordered.</param>
        ''' <param name="entityFactoryToUse">The factory to use to produce new instances of entity objects.</param>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as an 'applied' filter on a related entity of this method</param>
        ''' <param name="prefetchPathToUse">A PrefetchPath to specify the related entities to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        ''' <remarks>If the relation specified isn't an N:1 or 1:1 relation, fetching data using this method can cause the retrieval of an enormous resultset. Use this method with care, e.g. using a very narrow filter.</remarks>
        Public Function [GetMultiUsingInventoryItemCollectionViaCustomerSaleDetail](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) as Boolean
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new PredicateExpression()
            dim relationsToUse as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
            ' Same join chain as the paged overload. Both relations must share the
            ' "CustomerSaleDetail_" alias.
            relationsToUse.Add(CustomerSaleEntityBase.Relations.CustomerSaleDetailEntityUsingStrCustomerSaleId, "CustomerSaleDetail_")
            relationsToUse.Add(CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerSaleDetail_", String.Empty, JoinHint.None)

            ' Compares against the current field value of inventoryItemInstance, which must not be
            ' Nothing.
            filterUsingFKs.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
            ' This overload takes a prefetch path instead of paging, so every matching row is
            ' fetched.
            return me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingFKs, relationsToUse, prefetchPathToUse)
        End Function

        ''' <summary>Delete entities from the persistent storage using a predicate expression</summary>
        ''' <param name="containingTransaction"> The transaction object containing the transaction to use for the requested action or Null if no transaction is used.</param>
        ''' <remarks>If an empty expression is passed, all rows in the table will be deleted! Be very careful with this method.</remarks>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
            ' If all four instances are Nothing, this is the empty expression the remark warns
            ' about, and every sale row is deleted.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)

            return MyBase.DeleteMulti(containingTransaction, filterUsingFKs)
        End Function
        
        ''' <summary>Updates entities directly in the persistent storage, without first reading them, changing them and persisting them.</summary>
        ''' <param name="entityWithNewValues">Entity object which contains the field value updates.</param>
        ''' <param name="containingTransaction">The transaction object containing the transaction to use for the requested action or Null if no transaction is used.</param>
        ''' <returns>The amount of affected rows</returns>
        ''' <remarks> The database is updated directly without first fetching the actual entities, updating and persisting the entities. As changes are made to the entities in
        ''' the database, when refetched, these changes are visible. </remarks>
        Public Overloads Function UpdateMulti(ByVal entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
            ' If all four instances are Nothing, the filter is empty and every sale row receives
            ' the new values.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, fieldsToUse)

            return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingFKs)
        End Function

        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

        ''' <summary>
        ''' Builds an AND of equality tests, one for each related instance that is not Nothing. The
        ''' numeric indexes are positions in the CustomerSaleEntity field list and must follow that
        ''' field order. For example, passing a cash account and a customer gives field 4 = its
        ''' StrCashAccountId AND field 7 = its StrCustomerId.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
            dim toReturn as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new PredicateExpression()
            If cashAccountInstance IsNot Nothing Then
                ' CType throws if the instance passed is not a CashAccountEntity. The same holds
                ' for each cast below with its own entity type.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(4), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(cashAccountInstance, CashAccountEntity).StrCashAccountId))
            End If

            If customerInstance IsNot Nothing Then
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(7), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(customerInstance, CustomerEntity).StrCustomerId))
            End If

            If employeeInstance IsNot Nothing Then
                ' Index 24 belongs to this entity's field list. CustomerServiceSaleDAO uses a
                ' different index for its employee key, so indexes cannot be copied between DAOs.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(24), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(employeeInstance, EmployeeEntity).StrEmployeeId))
            End If

            If warehouseInstance IsNot Nothing Then
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(11), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(warehouseInstance, WarehouseEntity).StrWarehouseId))
            End If

            return toReturn
        End Function
    End Class
End Namespace
