Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	
	''' <summary>DAO class for table 'Warehouse'.</summary>
	Public Class WarehouseDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' The query engine comes from the LLBLGen Access DQE, so the SQL this DAO builds uses
			' that dialect. InheritanceHierarchyType.None means Warehouse rows are fetched without
			' any subtype discrimination.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "WarehouseEntity", New WarehouseEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' This constructor is for code inside the same assembly that needs a different query
			' engine, inheritance provider or factory. The public constructor above fixes all of
			' these.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the passed in collection all WarehouseEntity objects which are related to the passed in AccountEntity objects, further restricted by the passed in Filter.</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO instance, not passed per call. Later calls on the
			' same DAO keep using it until another call replaces it.
			Me.EntityFactoryToUse = entityFactoryToUse
			' A fresh Warehouse field set is built for each call. CreateFilterUsingForeignKeys
			' needs it already initialized so every predicate points at Warehouse columns.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			' Each account instance that is not Nothing adds one equality condition. If all four
			' are Nothing, the bucket starts empty.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, fieldsToReturn)
			' The caller's filter is joined with AND after the foreign-key conditions, so it can
			' only narrow the account match. When the bucket is empty, it is the only restriction.
			If Not Filter Is Nothing Then
				bucket.AddWithAnd(Filter)
			End If
			' No relations, prefetch path or other extras are passed here. Only Warehouse columns
			' may appear in Filter, because no other table is joined. Paging is applied by the
			' base class from pageNumber and pageSize.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves from the DB in a datatable all WarehouseEntity objects which match the passed in filter and relations.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As DataTable
			' Rows come back as a plain DataTable, not as entities. Any columns in selectFilter
			' that belong to other tables need matching entries in relations, or the query has
			' nothing to bind them to.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an AccountEntity object (FK_CustomerAssetSale_Account_CashAccount) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The first relation joins Warehouse to CustomerAssetSale through StrWarehouseId. The
			' "CustomerAssetSale_" alias names that intermediate table for the next relation.
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			' The second join must start from the same alias the first one defined, so the two Add
			' calls stay in this order. The empty end alias leaves the Account side unaliased,
			' which is what the filter's field refers to.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' With no value argument, the predicate compares against the current value of field 2
			' of cashAccountInstance. That field must be loaded before the call. A Nothing
			' instance throws on the Fields access before any query runs.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload passes paging to the base fetch. The relation is 1:n, so one warehouse
			' can match through several CustomerAssetSale rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an AccountEntity object (FK_CustomerAssetSale_Account_CashAccount) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload. Only the last argument differs, a prefetch path
			' instead of page number and size.
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			' Kept identical to the paging overload so both return the same warehouses for the
			' same cash account.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The cash account is again matched on field 2, not field 1 as in the currency,
			' customer, employee, item and vendor lookups.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload loads related data through the prefetch path and does not page the
			' result.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an AccountEntity object (FK_CustomerSale_Account_CashAccount) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerSale, aliased "CustomerSale_" so the next relation can continue
			' from it.
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			' Joins CustomerSale to the Account named by StrCashAccountId. The Account end stays
			' unaliased so field 2 of the instance resolves against it.
			relations.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The match value is read from field 2 of cashAccountInstance, so that field must be
			' set.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an AccountEntity object (FK_CustomerSale_Account_CashAccount) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingCashAccountCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same aliasing as the paging overload. The second relation depends on "CustomerSale_"
			' existing.
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			relations.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 2 of the cash account supplies the compared value.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_Purchase_Currency) through PurchaseEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to Purchase through StrWarehouseId, aliased "Purchase_" for the currency
			' join below.
			relations.Add(WarehouseEntityBase.Relations.PurchaseEntityUsingStrWarehouseId, "Purchase_")
			' Purchase to Currency through StrCurrencyId, starting from the "Purchase_" alias. The
			' Currency end is unaliased.
			relations.Add(PurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The compared value comes from field 1 of currencyInstance. A Nothing instance fails
			' here before the query is sent.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_Purchase_Currency) through PurchaseEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload: Warehouse to Purchase to Currency.
			relations.Add(WarehouseEntityBase.Relations.PurchaseEntityUsingStrWarehouseId, "Purchase_")
			relations.Add(PurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of currencyInstance must hold the currency to match.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_AssetPurchase_Currency) through AssetPurchaseEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to AssetPurchase, aliased "AssetPurchase_". Unlike the Purchase lookups,
			' this goes through the asset purchase table.
			relations.Add(WarehouseEntityBase.Relations.AssetPurchaseEntityUsingStrWarehouseId, "AssetPurchase_")
			' AssetPurchase to Currency through StrCurrencyId, continuing from the alias above.
			relations.Add(AssetPurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of currencyInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_AssetPurchase_Currency) through AssetPurchaseEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same two-step join as the paging overload. The order of the Add calls matters for
			' the alias.
			relations.Add(WarehouseEntityBase.Relations.AssetPurchaseEntityUsingStrWarehouseId, "AssetPurchase_")
			relations.Add(AssetPurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_PurchaseReturn_Currency) through PurchaseReturnEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to PurchaseReturn, aliased "PurchaseReturn_".
			relations.Add(WarehouseEntityBase.Relations.PurchaseReturnEntityUsingStrWarehouseId, "PurchaseReturn_")
			' PurchaseReturn to Currency, starting from the PurchaseReturn alias. The end alias is
			' empty so the filter field binds to Currency.
			relations.Add(PurchaseReturnEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Matches on field 1 of currencyInstance.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_PurchaseReturn_Currency) through PurchaseReturnEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload, for the prefetch variant.
			relations.Add(WarehouseEntityBase.Relations.PurchaseReturnEntityUsingStrWarehouseId, "PurchaseReturn_")
			relations.Add(PurchaseReturnEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_PurchaseOrder_Currency) through PurchaseOrderEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to PurchaseOrder, aliased "PurchaseOrder_".
			relations.Add(WarehouseEntityBase.Relations.PurchaseOrderEntityUsingStrWarehouseId, "PurchaseOrder_")
			' PurchaseOrder to Currency through StrCurrencyId, from the alias above.
			relations.Add(PurchaseOrderEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of currencyInstance holds the compared value.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CurrencyEntity object (FK_PurchaseOrder_Currency) through PurchaseOrderEntity.</summary>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.PurchaseOrderEntityUsingStrWarehouseId, "PurchaseOrder_")
			relations.Add(PurchaseOrderEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerSale_Customer) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerSale. This is the same first step as the cash account lookup
			' through CustomerSale.
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			' CustomerSale to Customer through StrCustomerId, continuing from "CustomerSale_".
			relations.Add(CustomerSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' The customer is matched on field 1 of customerInstance, which must be set.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerSale_Customer) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same two relations as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			relations.Add(CustomerSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerAssetSale_Customer) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerAssetSale, aliased "CustomerAssetSale_".
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			' CustomerAssetSale to Customer through StrCustomerId.
			relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of customerInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerAssetSale_Customer) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			relations.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_Pos_Customer) through PosEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaPos(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to Pos through StrWarehouseId, aliased "Pos_".
			relations.Add(WarehouseEntityBase.Relations.PosEntityUsingStrWarehouseId, "Pos_")
			' Pos to Customer through StrCustomerId, from the "Pos_" alias.
			relations.Add(PosEntityBase.Relations.CustomerEntityUsingStrCustomerId, "Pos_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of customerInstance is compared.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_Pos_Customer) through PosEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaPos(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.PosEntityUsingStrWarehouseId, "Pos_")
			relations.Add(PosEntityBase.Relations.CustomerEntityUsingStrCustomerId, "Pos_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerDeliveryNote_Customer) through CustomerDeliveryNoteEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerDeliveryNote(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerDeliveryNote, aliased "CustomerDeliveryNote_".
			relations.Add(WarehouseEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId, "CustomerDeliveryNote_")
			' CustomerDeliveryNote to Customer through StrCustomerId.
			relations.Add(CustomerDeliveryNoteEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of customerInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerDeliveryNote_Customer) through CustomerDeliveryNoteEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerDeliveryNote(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId, "CustomerDeliveryNote_")
			relations.Add(CustomerDeliveryNoteEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerQuotation_Customer) through CustomerQuotationEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerQuotation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerQuotation, aliased "CustomerQuotation_".
			relations.Add(WarehouseEntityBase.Relations.CustomerQuotationEntityUsingStrWarehouseId, "CustomerQuotation_")
			' CustomerQuotation to Customer through StrCustomerId.
			relations.Add(CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerQuotation_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of customerInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerQuotation_Customer) through CustomerQuotationEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerQuotation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerQuotationEntityUsingStrWarehouseId, "CustomerQuotation_")
			relations.Add(CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerQuotation_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerReturn_Customer) through CustomerReturnEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerReturn, aliased "CustomerReturn_".
			relations.Add(WarehouseEntityBase.Relations.CustomerReturnEntityUsingStrWarehouseId, "CustomerReturn_")
			' CustomerReturn to Customer through StrCustomerId.
			relations.Add(CustomerReturnEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of customerInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an CustomerEntity object (FK_CustomerReturn_Customer) through CustomerReturnEntity.</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same two relations as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerReturnEntityUsingStrWarehouseId, "CustomerReturn_")
			relations.Add(CustomerReturnEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerAssetSale_Employee) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerAssetSale, the same first step as the customer and cash account
			' lookups through that table.
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			' The employee side is joined through StrSalesEmployeeId, so only the sales employee
			' on each asset sale is matched.
			relations.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of employeeInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerAssetSale_Employee) through CustomerAssetSaleEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerAssetSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload, also through StrSalesEmployeeId.
			relations.Add(WarehouseEntityBase.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "CustomerAssetSale_")
			relations.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerSale_Employee) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerSale, aliased "CustomerSale_".
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			' CustomerSale to Employee through StrSalesEmployeeId.
			relations.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of employeeInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerSale_Employee) through CustomerSaleEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerSale(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerSaleEntityUsingStrWarehouseId, "CustomerSale_")
			relations.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerQuotation_Employee) through CustomerQuotationEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerQuotation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to CustomerQuotation, aliased "CustomerQuotation_".
			relations.Add(WarehouseEntityBase.Relations.CustomerQuotationEntityUsingStrWarehouseId, "CustomerQuotation_")
			' CustomerQuotation to Employee through StrSalesEmployeeId.
			relations.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of employeeInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an EmployeeEntity object (FK_CustomerQuotation_Employee) through CustomerQuotationEntity.</summary>
		Public Function GetMultiUsingEmployeeCollectionViaCustomerQuotation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.CustomerQuotationEntityUsingStrWarehouseId, "CustomerQuotation_")
			relations.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an InventoryItemEntity object (FK_InventoryStock_InventoryItem) through InventoryStockEntity.</summary>
		Public Function GetMultiUsingInventoryItemCollectionViaInventoryStock(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to InventoryStock, aliased "InventoryStock_". This finds warehouses
			' holding stock records for an item.
			relations.Add(WarehouseEntityBase.Relations.InventoryStockEntityUsingStrWarehouseId, "InventoryStock_")
			' The item is joined through StrProductId on InventoryStock, not through a column
			' named after the item entity.
			relations.Add(InventoryStockEntityBase.Relations.InventoryItemEntityUsingStrProductId, "InventoryStock_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of inventoryItemInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an InventoryItemEntity object (FK_InventoryStock_InventoryItem) through InventoryStockEntity.</summary>
		Public Function GetMultiUsingInventoryItemCollectionViaInventoryStock(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.InventoryStockEntityUsingStrWarehouseId, "InventoryStock_")
			relations.Add(InventoryStockEntityBase.Relations.InventoryItemEntityUsingStrProductId, "InventoryStock_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_AssetPurchase_Vendor) through AssetPurchaseEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to AssetPurchase, aliased "AssetPurchase_", the same first step as the
			' currency lookup through asset purchases.
			relations.Add(WarehouseEntityBase.Relations.AssetPurchaseEntityUsingStrWarehouseId, "AssetPurchase_")
			' AssetPurchase to Vendor through StrVendorId.
			relations.Add(AssetPurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of vendorInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_AssetPurchase_Vendor) through AssetPurchaseEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.AssetPurchaseEntityUsingStrWarehouseId, "AssetPurchase_")
			relations.Add(AssetPurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_PurchaseReturn_Vendor) through PurchaseReturnEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to PurchaseReturn, aliased "PurchaseReturn_".
			relations.Add(WarehouseEntityBase.Relations.PurchaseReturnEntityUsingStrWarehouseId, "PurchaseReturn_")
			' PurchaseReturn to Vendor through StrVendorId.
			relations.Add(PurchaseReturnEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of vendorInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_PurchaseReturn_Vendor) through PurchaseReturnEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.PurchaseReturnEntityUsingStrWarehouseId, "PurchaseReturn_")
			relations.Add(PurchaseReturnEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_Purchase_Vendor) through PurchaseEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to Purchase, aliased "Purchase_".
			relations.Add(WarehouseEntityBase.Relations.PurchaseEntityUsingStrWarehouseId, "Purchase_")
			' Purchase to Vendor through StrVendorId.
			relations.Add(PurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of vendorInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_Purchase_Vendor) through PurchaseEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same path as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.PurchaseEntityUsingStrWarehouseId, "Purchase_")
			relations.Add(PurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_PurchaseOrder_Vendor) through PurchaseOrderEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Warehouse to PurchaseOrder, aliased "PurchaseOrder_".
			relations.Add(WarehouseEntityBase.Relations.PurchaseOrderEntityUsingStrWarehouseId, "PurchaseOrder_")
			' PurchaseOrder to Vendor through StrVendorId.
			relations.Add(PurchaseOrderEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			' Field 1 of vendorInstance supplies the value.
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling WarehouseCollection object all WarehouseEntity objects which have related to them in a 1:n relation an VendorEntity object (FK_PurchaseOrder_Vendor) through PurchaseOrderEntity.</summary>
		Public Function GetMultiUsingVendorCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same join as the paging overload.
			relations.Add(WarehouseEntityBase.Relations.PurchaseOrderEntityUsingStrWarehouseId, "PurchaseOrder_")
			relations.Add(PurchaseOrderEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Deletes entities from the persistent storage which are related to the passed in AccountEntity objects.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity) As Integer
			Dim bucket As IPredicateExpression
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			' The delete is restricted only by the account instances that are not Nothing. With
			' all four Nothing, no account condition is added and the bucket is empty.
			bucket = CreateFilterUsingForeignKeys(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, fieldsToReturn)
			' Returns the number of rows the base delete reports as removed. Pass a transaction to
			' make this delete commit or roll back with other work.
			Return (MyBase.DeleteMulti(containingTransaction, bucket))
		End Function
		
		''' <summary>Updates entities directly in the persistent storage which are related to the passed in AccountEntity objects. Only set fields of the entity passed in are updated.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
			' The rows to change are chosen the same way as in DeleteMulti and the account-based
			' GetMulti. All three share one filter builder.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, fieldsToReturn)
			' Only fields set on entityWithNewValues are written, to every matching row. The
			' result is the affected row count.
			Return (MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket))
		End Function
		

		''' <summary>Override of the routine to determine which connection to use in the containing transaction, if any.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' DbUtils picks the connection. When a transaction is given, the command should run on
			' that transaction's connection so it takes part in it.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Override of the routine which creates data adapter objects.</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Data adapters come from DbUtils, so the DataTable fetch uses the same provider as
			' the rest of the DAL.
			Return DbUtils.CreateDataAdapter()
		End Function
		
		''' <summary>Creates the filter to be used for all Multi and Single fetches so far created in the generated code. The filter is constructed using the available foreign key value fields which are passed
		''' to it. It lists FieldCompareValuePredicate elements in the predicate expression to create a concatenated filter.</summary> 
		Private Function CreateFilterUsingForeignKeys(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' the fieldsToReturn collection has to be initialized already by the caller. This allows for double filters on the same fields. 
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' Each instance that is not Nothing adds one equality; Nothing skips that column
			' entirely. The conditions are joined with AND, so a warehouse must match every
			' account given. For example, passing the sales income and cost of sales accounts
			' matches on fields 10 and 13.
			If Not (accountSalesIncomeInstance Is Nothing) Then
				' DirectCast requires a real AccountEntity and throws for any other entity type.
				' The compared value is the account's StrAccountId.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(10), ComparisonOperator.Equal, DirectCast(accountSalesIncomeInstance, AccountEntity).StrAccountId))
			End If
			If Not (accountInstance Is Nothing) Then
				' The plain account instance maps to Warehouse field 11.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(11), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			If Not (accountCostOfSalesInstance Is Nothing) Then
				' Cost of sales maps to field 13 and inventory assets below to field 12. These
				' indexes follow the Warehouse field order, not the parameter order, and must stay
				' paired with their instances if the fields are reordered.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(13), ComparisonOperator.Equal, DirectCast(accountCostOfSalesInstance, AccountEntity).StrAccountId))
			End If
			If Not (accountInventoryAssetsInstance Is Nothing) Then
				' Inventory assets uses field 12, one position before cost of sales.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, DirectCast(accountInventoryAssetsInstance, AccountEntity).StrAccountId))
			End If
			' An empty expression is returned when every instance is Nothing. Callers then add
			' their own conditions or none.
			Return toReturn
		End Function

	End Class
	
End Namespace
