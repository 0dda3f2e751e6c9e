Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace DaoClasses
    ''' <summary>DAO class for the TABLE based PurchaseEntity. </summary>
    Public Class PurchaseDAO
        Inherits DaoBase

#Region "Class Member Declarations"
#End Region

        ''' <summary> CTor</summary>
        Public Sub New()
            ' The default setup uses the Access query engine and no inheritance hierarchy. The
            ' entity name "PurchaseEntity" and the PurchaseEntityFactory both describe the same
            ' entity and have to stay paired.
            Call MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New DynamicQueryEngine(), InheritanceHierarchyType.None, "PurchaseEntity", New PurchaseEntityFactory())
        End Sub

        ''' <summary> CTor</summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            ' This constructor is Friend, so only code in this assembly can supply a different
            ' query engine, inheritance setup or factory.
            Call MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which have the values of the fields of the passed objects in common.
        ''  E.g. calling GetMulti passing in both a PurchaseEntity instance in currencyInstance and warehouseInstance, which have their field for strVendorId set to the
        ''  value 2, will result in all PurchaseEntity objects with strVendorId = 2 inside collectionToFill.
        ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
        ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
        ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
        ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
        ''  tables also can't be used for QBE and will throw a NotSupportedException.
        ''  <br/><br/>Therefore, setting e.g. PurchaseEntity.strCurrencyId = 1 in currencyInstance, PurchaseEntity.strVendorId = 2 in vendorInstance and PurchaseEntity.strWarehouseId = 3 in warehouseInstance, will
        ''  fetch all PurchaseEntity objects which have strCurrencyId = 1 AND strVendorId = 2 AND strWarehouseId = 3
        ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
        ''  @param collectionToFill Collection to fill with the entity objects retrieved.
        ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
        ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
        ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
        ''  entity object instances. </param>
        ''  <param name="Filter">Extra filter to limit the resultset, added with AND to the foreign key filter. Can be Nothing</param>
        ''  <param name="currencyInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="CurrencyEntity"/></param>
        Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
           ' This is set before the fetch so the base method creates the returned entities with
           ' the caller's factory. A Nothing argument is assigned as is.
           Me.EntityFactoryToUse = entityFactoryToUse
           Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
           ' Each instance passed as Nothing adds no condition. The others become ANDed equality
           ' tests on the purchase's own foreign key columns, so no join is needed.
           Dim extraFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
           ' The caller's Filter is ANDed onto the foreign key filter and does not replace it.
           ' When the foreign key part is empty, only Filter applies.
           If Not Filter Is Nothing Then
               extraFilter.AddWithAnd(Filter)
           End If
           ' Every condition here is on columns of the purchase itself, so no relations are
           ' needed. pageNumber and pageSize go to the base method unchanged.
           Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, extraFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function


    ''' <summary>Retrieves the resultset defined by the passed in parameters. Untyped version</summary>
    Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
        ' Rows come back as a DataTable rather than as entities, with no transaction or entity
        ' factory involved. The caller must supply any relations that selectFilter refers to.
        Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''currencyInstance'' via the relation
    ''  PurchaseCost_.strCurrencyId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="currencyInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="CurrencyEntity"/></param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       ' Purchase is joined to its cost lines through strPurchaseId. The alias names this
       ' PurchaseCost instance so the next relation can continue from it.
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The second relation starts from the alias "PurchaseCost_" set by the first one, so the
       ' currency join hangs off that same PurchaseCost instance. Both alias strings must match or
       ' the join chain breaks. String.Empty leaves the currency side without an alias.
       relations.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(1) is taken by position in the currency entity and compared with the value it
           ' currently holds. That index must keep pointing at the intended field, and
           ' currencyInstance must not be Nothing because it is dereferenced here. Only this one
           ' field filters the result.
           filters.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
        ' A purchase matches when at least one of its cost lines points to that currency. The
        ' joins and the filter go to the paged GetMulti overload.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn,sortClauses, entityFactoryToUse, filters, relations, pageNumber, pageSize)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''currencyInstance'' via the relation
    ''  PurchaseCost_.strCurrencyId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="currencyInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="CurrencyEntity"/></param>
    ''  @param prefetchPathToUse The prefetch path to use for this fetch. Specifies what related entities should be fetched as well 
    Public Overloads Function GetMultiUsingCurrencyCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The alias here must match the one on the line above, as in the paged overload.
       relations.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' The same positional Fields(1) rule applies as in the paged overload, and
           ' currencyInstance must not be Nothing.
           filters.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
        ' This uses the same joins and currency filter as the paged overload, but fetches with a
        ' prefetch path instead of paging.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filters, relations, prefetchPathToUse)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''inventoryItemInstance'' via the relation
    ''  PurchaseDetail_.strProductId -> PurchaseDetail.strPurchaseId -> PurchaseDetail_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="inventoryItemInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="InventoryItemEntity"/></param>
    Public Overloads Function GetMultiUsingInventoryItemCollectionViaPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       ' This overload goes through detail lines, not cost lines: Purchase is joined to
       ' PurchaseDetail through strPurchaseId under the alias "PurchaseDetail_".
       relations.Add(PurchaseEntityBase.Relations.PurchaseDetailEntityUsingStrPurchaseId, "PurchaseDetail_")
       ' The product join starts from the "PurchaseDetail_" alias set above, linking detail lines
       ' to inventory items through strProductId.
       relations.Add(PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseDetail_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(1) of the inventory item is used by position and compared with its current
           ' value. inventoryItemInstance must not be Nothing.
           filters.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
        ' A purchase matches when any of its detail lines refers to that inventory item, and the
        ' result is paged.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn,sortClauses, entityFactoryToUse, filters, relations, pageNumber, pageSize)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''inventoryItemInstance'' via the relation
    ''  PurchaseDetail_.strProductId -> PurchaseDetail.strPurchaseId -> PurchaseDetail_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="inventoryItemInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="InventoryItemEntity"/></param>
    ''  @param prefetchPathToUse The prefetch path to use for this fetch. Specifies what related entities should be fetched as well 
    Public Overloads Function GetMultiUsingInventoryItemCollectionViaPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       relations.Add(PurchaseEntityBase.Relations.PurchaseDetailEntityUsingStrPurchaseId, "PurchaseDetail_")
       ' The "PurchaseDetail_" alias must match the one on the line above.
       relations.Add(PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseDetail_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(1) is positional, and inventoryItemInstance must not be Nothing.
           filters.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
        ' This uses the same joins and filter as the paged inventory item overload, with a
        ' prefetch path instead of paging.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filters, relations, prefetchPathToUse)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''purchaseCostTypeInstance'' via the relation
    ''  PurchaseCost_.strPurchaseCostTypeId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="purchaseCostTypeInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="PurchaseCostTypeEntity"/></param>
    Public Overloads Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       ' Purchase is joined to its cost lines through strPurchaseId, under the alias the next
       ' relation relies on.
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The cost type join starts from the "PurchaseCost_" alias made by the first relation, so
       ' both strings must stay identical.
       relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' This method uses index 2 rather than 1. Fields(2) is positional in the cost type
           ' entity and must keep pointing at the intended field. purchaseCostTypeInstance must
           ' not be Nothing.
           filters.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), ComparisonOperator.Equal))
        ' A purchase matches when any of its cost lines has that cost type, and the result is
        ' paged.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn,sortClauses, entityFactoryToUse, filters, relations, pageNumber, pageSize)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''purchaseCostTypeInstance'' via the relation
    ''  PurchaseCost_.strPurchaseCostTypeId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="purchaseCostTypeInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="PurchaseCostTypeEntity"/></param>
    ''  @param prefetchPathToUse The prefetch path to use for this fetch. Specifies what related entities should be fetched as well 
    Public Overloads Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The "PurchaseCost_" alias must match the one on the line above.
       relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(2) is used here, as in the paged cost type overload, and it is positional.
           filters.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), ComparisonOperator.Equal))
        ' This uses the same joins and filter as the paged cost type overload, with a prefetch
        ' path instead of paging.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filters, relations, prefetchPathToUse)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''vendorInstance'' via the relation
    ''  PurchaseCost_.strVendorId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="vendorInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="VendorEntity"/></param>
    Public Overloads Function GetMultiUsingVendorCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       ' Purchase is joined to PurchaseCost under "PurchaseCost_", and the vendor relation below
       ' starts from that same alias.
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The vendor is reached through the cost lines, not through the purchase's own vendor
       ' column, so this finds purchases with a cost line for that vendor.
       relations.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(1) of the vendor entity is used by position and compared with its current
           ' value. vendorInstance must not be Nothing.
           filters.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
        ' The paged GetMulti overload runs with these joins and the single vendor predicate.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn,sortClauses, entityFactoryToUse, filters, relations, pageNumber, pageSize)
    End Function


    ''' <summary> Retrieves in ''collectionToFill'' all objects of type 'PurchaseEntity' which are related to ''vendorInstance'' via the relation
    ''  PurchaseCost_.strVendorId -> PurchaseCost.strPurchaseId -> PurchaseCost_.strPurchaseId
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @param collectionToFill Collection to fill with the entity objects retrieved.
    ''  @param maxNumberOfItemsToReturn The maximum number of objects the entity collection is allowed to fill with when retrieved from the database. When 0, no limitation is active. 
    ''  @param sortClauses The sort expression to sort the objects returned by this query, or Nothing if no sorting is required
    ''  @param entityFactoryToUse If specified, the factory to use to create new entity objects in. If null, the default factory of the entity object is used to create new
    ''  entity object instances. </param>
    ''  <param name="vendorInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="VendorEntity"/></param>
    ''  @param prefetchPathToUse The prefetch path to use for this fetch. Specifies what related entities should be fetched as well 
    Public Overloads Function GetMultiUsingVendorCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
       Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
       Dim relations As RelationCollection = New RelationCollection()
       relations.Add(PurchaseEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseCost_")
       ' The "PurchaseCost_" alias must match the one on the line above.
       relations.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)

       Dim filters As IPredicateExpression = New PredicateExpression()

           ' Fields(1) is positional, and vendorInstance must not be Nothing.
           filters.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
        ' This uses the same joins and filter as the paged vendor overload, with a prefetch path
        ' instead of paging.
        Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filters, relations, prefetchPathToUse)
    End Function


    ''' <summary> Deletes entities from the persistent storage using self servicing. All entities of type 'PurchaseEntity' will be deleted which
    ''  have the values of the fields of the passed objects in common.
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @return Amount of rows affected.
    ''  </param>
    ''  <param name="currencyInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="CurrencyEntity"/></param>
    Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction,   ByVal currencyInstance As IEntity,   ByVal vendorInstance As IEntity,   ByVal warehouseInstance As IEntity) As Integer
      Dim filter As IPredicateExpression 
      Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
      ' With all three instances Nothing, the filter is empty, so no foreign key condition narrows
      ' which purchase rows are deleted.
      filter = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
      ' The result is the row count from the base delete, filtered only by the foreign key
      ' expression built above.
      Return MyBase.DeleteMulti(containingTransaction, filter) 
    End Function

    ''Updates entities of type 'PurchaseEntity' which have the values of the fields of the passed objects in common to the value of the fields of the
    ''  passed in entity ''entityWithNewValues''. UPDATE .. SET field1 = newvalue1, field2 = newvalue2 etc. FROM PurchaseEntity WHERE (fields in current)
    ''  IN (fields in filter). Or, in selfservicing: SELECT entities of type 'PurchaseEntity' WHERE fields in filter, change the value of fields new value, 
    ''  save changes in db.
    ''  <br/><br/>"SparseCollection" means: if a certain field is NOT set in any of the passed objects, it's NOT used in the filter to retrieve the objects; this is called
    ''  the "Query By Example" (QBE) principle in database technology and called "SparseCollection" in LLBLGen Pro.<br/>
    ''  The field values used in the retrieval of entities are retrieved from the properties of the passed objects. For<br/>
    ''  fields for which no property is defined in the passed entities an exception will be thrown. Passed entities representing (db) views instead of 
    ''  tables also can't be used for QBE and will throw a NotSupportedException.
    ''  @param entityWithNewValues Entity with new value to update to. Must implement IEntity.
    ''  @param containingTransaction If not null, the Transaction object to which this Dao is joined.
    ''  @return the amount of objects updated.  </param>
    ''  <param name="currencyInstance">Entity object which holds the values used as QBE filter for the fields of the type <seecref="CurrencyEntity"/></param>
    Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction,  ByVal currencyInstance As IEntity,   ByVal vendorInstance As IEntity,   ByVal warehouseInstance As IEntity) As Integer
        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
        ' This follows the same rule as DeleteMulti: with all three instances Nothing, no foreign
        ' key condition narrows which purchase rows are updated.
        Dim extraFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
        ' The base update applies entityWithNewValues to the rows selected by the foreign key
        ' expression, inside containingTransaction when one is given.
        Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, extraFilter)
    End Function

    ''' <summary>Determines what connection to use, when called from a Transaction enabled method. If there is no transaction, it will
    ''  return a new connection, otherwise it will return the connection to use for that transaction. </summary>
    Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
        Return DbUtils.DetermineConnectionToUse(transactionToUse)
    End Function

    ''' <summary>Creates a new DataAdapter object and returns it</summary>
    Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
        Return DbUtils.CreateDataAdapter()
    End Function

    ''' <summary> Creates a predicateexpression which should be applied to the FieldPersistenceInfo objects of the field 
    ''  collection of the entity so common foreign key filters can be prepredicated. If the entity has no references, it will
    ''  return an empty expression. </summary>
    Private Function CreateFilterUsingForeignKeys(ByVal currencyInstance As IEntity,   ByVal vendorInstance As IEntity,   ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
        ' Predicates added to this expression are joined with AND. For example, currency "C1" and
        ' vendor "V2" give StrCurrencyId = "C1" AND StrVendorId = "V2". Each instance passed as
        ' Nothing adds no predicate, so with all three Nothing the expression stays empty.
        Dim extraFilter As IPredicateExpression = New PredicateExpression()

            ' Only the key property of each passed entity is read, and its other fields play no
            ' part in the filter.
            If (Not currencyInstance Is Nothing) Then
                ' The index 6 picks a PurchaseEntity field by its position in fieldsToReturn, so
                ' it has to stay the currency foreign key column; if the entity's fields are
                ' reordered, a different column gets compared. DirectCast throws
                ' InvalidCastException when currencyInstance is not a CurrencyEntity.
                extraFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal,DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
            End If
            If (Not vendorInstance Is Nothing) Then
                ' Index 3 must stay the vendor foreign key column of PurchaseEntity. Passing
                ' anything other than a VendorEntity fails the cast.
                extraFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal,DirectCast(vendorInstance, VendorEntity).StrVendorId))
            End If
            If (Not warehouseInstance Is Nothing) Then
                ' Index 10 must stay the warehouse foreign key column of PurchaseEntity. Passing
                ' anything other than a WarehouseEntity fails the cast.
                extraFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(10), ComparisonOperator.Equal,DirectCast(warehouseInstance, WarehouseEntity).StrWarehouseId))
            End If
        Return extraFilter
    End Function

#Region "Custom DAO code"
    
#End Region

End Class

End Namespace
