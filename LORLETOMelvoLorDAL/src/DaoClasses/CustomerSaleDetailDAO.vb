Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
    ''' <summary>
    ''' Data access object for CustomerSaleDetailEntity rows, the line items of a sale. Filters,
    ''' updates and deletes are narrowed by the owning sale and by the product.
    ''' </summary>
    Public Class CustomerSaleDetailDAO
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

        ''' <summary> CTor</summary>
        Public Sub New()
            ' No inheritance hierarchy is used, so every fetched row is built by the
            ' CustomerSaleDetailEntity factory.
            MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "CustomerSaleDetailEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleDetailEntityFactory())
        End Sub
        
        ''' <summary> CTor, using custom created classes. Not for normal use. </summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>Retrieves in a given ITransaction object a filtered set of Entity objects. It will use the factory
        ''' passed in to produce the proper entity object. If you want to use a sort on the resultset, you should pass in a SortExpression instance with the
        ''' right SortClauses present. Using syntax e.g. With SortExpression1 = New SortExpression(SortClause1) + SortClause2. </summary>
        ''' <remarks>A relatedEntity object is used as a filter on the main table.</remarks>
        Public Overloads Function [GetMulti](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal customerSaleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) as Boolean
            ' This sets instance state, so the factory passed here is still in effect for later
            ' calls on the same DAO object.
            Me.EntityFactoryToUse = entityFactoryToUse
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleDetailEntity)
            ' If both customerSaleInstance and inventoryItemInstance are Nothing, the expression
            ' is empty and only Filter limits the rows.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(customerSaleInstance, inventoryItemInstance, fieldsToUse)
            If Filter IsNot Nothing Then
                ' Filter is joined with AND, so it can only narrow the key filter.
                filterUsingFKs.AddWithAnd(Filter)
            End IF

            ' No relations are passed, so Filter may only refer to CustomerSaleDetail fields.
            return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsingFKs, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves the Entities as a DataTable with the given filters.</summary>
        ''' <remarks>This method is used for paging purposes</remarks>
        Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) as DataTable
            ' Returns plain rows in a DataTable instead of entity objects.
            return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
        
        ''' <summary>Delete entities from the persistent storage using a predicate expression</summary>
        ''' <param name="containingTransaction"> The transaction object containing the transaction to use for the requested action or Null if no transaction is used.</param>
        ''' <remarks>If an empty expression is passed, all rows in the table will be deleted! Be very careful with this method.</remarks>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal customerSaleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleDetailEntity)
            ' With both instances Nothing, the filter is empty and every detail row of every sale
            ' is deleted.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(customerSaleInstance, inventoryItemInstance, fieldsToUse)

            return MyBase.DeleteMulti(containingTransaction, filterUsingFKs)
        End Function
        
        ''' <summary>Updates entities directly in the persistent storage, without first reading them, changing them and persisting them.</summary>
        ''' <param name="entityWithNewValues">Entity object which contains the field value updates.</param>
        ''' <param name="containingTransaction">The transaction object containing the transaction to use for the requested action or Null if no transaction is used.</param>
        ''' <returns>The amount of affected rows</returns>
        ''' <remarks> The database is updated directly without first fetching the actual entities, updating and persisting the entities. As changes are made to the entities in
        ''' the database, when refetched, these changes are visible. </remarks>
        Public Overloads Function UpdateMulti(ByVal entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal customerSaleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
            dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleDetailEntity)
            ' With both instances Nothing, every detail row receives the new values.
            dim filterUsingFKs as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(customerSaleInstance, inventoryItemInstance, fieldsToUse)

            return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingFKs)
        End Function

        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

        ''' <summary>
        ''' Builds an AND of equality tests on the sale key (field 1) and the product key (field 4),
        ''' each added only when its instance is not Nothing. The indexes must follow the
        ''' CustomerSaleDetailEntity field order. For example, passing a sale alone gives field 1 =
        ''' its StrCustomerSaleId, which selects all lines of that sale.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(ByVal customerSaleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
            dim toReturn as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new PredicateExpression()
            If customerSaleInstance IsNot Nothing Then
                ' CType throws if the instance passed is not a CustomerSaleEntity.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(customerSaleInstance, CustomerSaleEntity).StrCustomerSaleId))
            End If

            If inventoryItemInstance IsNot Nothing Then
                ' CType throws if the instance passed is not an InventoryItemEntity.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(4), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(inventoryItemInstance, InventoryItemEntity).StrProductId))
            End If

            return toReturn
        End Function
    End Class
End Namespace
