Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace DaoClasses
	''' <summary> General DAO class for the Vendor Entity. It will perform database oriented actions for a entity of type 'Vendor'.<br/><br/></summary>
	Public Class VendorDAO
		Inherits DaoBase
	    #Region " Class Constructor "
		''' <summary> CTor </summary>
		Public Sub New()
			' The Access query engine is used, so every statement this DAO builds is emitted in
			' Access SQL. InheritanceHierarchyType.None means Vendor rows are never split into
			' subtypes.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "VendorEntity", new VendorEntityFactory())
		End Sub
		''' <summary>CTor. Used by inheriting classes.</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse as DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, entityName As String, ByVal entityFactory As IEntityFactory)
			' Everything is handed to the base unchanged, which lets a subclass choose its own
			' query engine, inheritance type and factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#End Region

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which have the passed in entities as related entities.</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="Filter">The filter conditions to filter the resultset of the entity to fetch.</param>
		''' <param name="accountInstance">The instance of Account to base the related entities to fetch to.</param>
		''' <param name="currencyInstance">The instance of Currency to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is set on the DAO before the fetch, so the rows read are built with the
			' caller's factory. A factory for another entity type makes the fill fail.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			' The account and currency conditions are built first; the caller's filter is attached
			' to them afterwards.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, currencyInstance, entityFields)
			If (Filter IsNot Nothing) Then
				' The caller's filter is joined with AND, so it can only narrow the foreign-key
				' match, never widen it.
				selectFilter.AddWithAnd(Filter)
			End If
			' No relations are passed, so the query reads Vendor alone. A predicate in Filter on
			' another entity's field has no joined table to bind to.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves a full set of entities which are filtered using the passed in filter. The resultset returned will contain only the specified fields. It will go through the foreign keys in the filter to find the right entity to return the fields from.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result set on.</param>
		''' <param name="selectFilter">The select filter to base the resultset on.</param>
        ''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param> 
		''' <returns> A datatable object containing the resultset or Nothing if the query yielded an empty resultset.</returns>
		''' <remarks>When using SelectFields which point to a base class and SelectFilter which use target type fields, make sure you set the
		''' InheritanceInfoProvider property of the RelationPredicateBucket.</remarks>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The relations argument supplies the joins that selectFilter needs when it refers to
			' fields outside Vendor.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


	    ''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AccountCheque</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="accountChequeInstance">AccountCheque instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorPaymentVoucher to AccountCheque. A vendor qualifies when
			' any of its payment vouchers joins to the given cheque through StrChequeId.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			' The start alias must equal the end alias of the previous relation, or this join
			' would not chain off the same voucher rows.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' This compares ordinal 2 of the AccountCheque fields with that field's current value
			' in the passed instance. A Nothing instance throws NullReferenceException here.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' This overload pages the result; pageNumber and pageSize are passed through as given.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AccountCheque</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="accountChequeInstance">AccountCheque instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorPaymentVoucher to AccountCheque path as the paged
			' overload above.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from the instance's field at ordinal 2, so the instance must already
			' carry it.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' This overload has no paging. All matches up to maxNumberOfItemsToReturn are
			' returned, and prefetchPathToUse loads the related entities.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AssetStatus</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="assetStatusInstance">AssetStatus instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Asset to AssetStatus. A vendor qualifies when any of its
			' assets joins to the given status through IntAssetStatusId.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			' "Asset_" must match the end alias of the first relation so that both joins go
			' through the same Asset rows.
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 0 of the AssetStatus fields is compared, not ordinal 2 as on most paths
			' here. The ordinal is positional.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AssetStatus</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="assetStatusInstance">AssetStatus instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAssetStatusCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Asset to AssetStatus path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			relations.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value is taken from ordinal 0 of the passed status, so a Nothing instance throws
			' here.
			filter.Add(New FieldCompareValuePredicate(assetStatusInstance.Fields(0), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse decides which related data is loaded with
			' the vendors.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AssetType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="assetTypeInstance">AssetType instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Asset to AssetType. A vendor qualifies when any of its assets
			' joins to the given type through StrAssetTypeId.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			' The start alias "Asset_" ties this join to the Asset rows joined just before it.
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the AssetType fields is compared with its current value in the passed
			' instance.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified AssetType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="assetTypeInstance">AssetType instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAssetTypeCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Asset to AssetType path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			relations.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold a value at ordinal 2.
			filter.Add(New FieldCompareValuePredicate(assetTypeInstance.Fields(2), ComparisonOperator.Equal))
			' This call has no paging arguments, so only maxNumberOfItemsToReturn limits the
			' count.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Bank</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="bankInstance">Bank instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorReceiptVoucher to Bank, joined through StrBankId. This
			' uses receipt vouchers, not payment vouchers.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			' The start alias must match "VendorReceiptVoucher_" from the first relation for the
			' chain to hold.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 3 of the Bank fields is compared; it is the only path here that uses ordinal
			' 3 apart from the payment-voucher bank path.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Bank</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="bankInstance">Bank instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorReceiptVoucher to Bank path as the paged overload.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The value comes from ordinal 3 of the passed bank, which must not be Nothing.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			' This overload is unpaged and carries prefetchPathToUse instead of page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Bank</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="bankInstance">Bank instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorPaymentVoucher to Bank. The receipt-voucher variant
			' above returns vendors with matching receipts instead.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			' The start alias "VendorPaymentVoucher_" must equal the first relation's end alias.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 3 of the Bank fields is compared, the same ordinal as the receipt-voucher
			' bank path.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Bank</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="bankInstance">Bank instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorPaymentVoucher to Bank path as the paged overload.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing bank throws here, before any query runs.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse is applied to the vendors returned.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified BankAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="bankAccountInstance">BankAccount instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorPaymentVoucher to BankAccount, joined through
			' StrBankAccountId.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			' The alias shared with the first relation keeps both joins on the same voucher rows.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the BankAccount fields is compared with the instance's current value.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified BankAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="bankAccountInstance">BankAccount instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorPaymentVoucher to BankAccount path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 2.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload is unpaged; the result size is bounded only by
			' maxNumberOfItemsToReturn.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified BankAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="bankAccountInstance">BankAccount instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorReceiptVoucher to BankAccount. It is the receipt-voucher
			' counterpart of the payment path above.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			' The start alias must equal "VendorReceiptVoucher_" from the first relation.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the BankAccount fields is compared, the same ordinal as on the
			' payment-voucher path.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified BankAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="bankAccountInstance">BankAccount instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorReceiptVoucher to BankAccount path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing bank account throws here.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))
			' The fetch is unpaged; related data follows prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CashAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="cashAccountInstance">CashAccount instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorReceiptVoucher to CashAccount, joined through
			' StrCashAccountId.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			' The shared alias chains this join onto the receipt-voucher rows already joined.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the CashAccount fields is compared with its current value.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CashAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="cashAccountInstance">CashAccount instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorReceiptVoucher to CashAccount path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold the value at ordinal 2.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' This overload takes no page arguments, so all matches come back up to the maximum.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CashAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="cashAccountInstance">CashAccount instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorPaymentVoucher to CashAccount. It is the payment
			' counterpart of the receipt path above.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			' The start alias must match the end alias "VendorPaymentVoucher_" of the first
			' relation.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the CashAccount fields is compared, the same ordinal as on the receipt
			' path.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CashAccount</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="cashAccountInstance">CashAccount instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorPaymentVoucher to CashAccount path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing cash account throws here.
			filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse is applied to the result.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CreditMemoPurpose</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="creditMemoPurposeInstance">CreditMemoPurpose instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal creditMemoPurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorCreditMemo to CreditMemoPurpose, joined through
			' StrCreditMemoPurposeId.
			relations.Add(VendorEntityBase.Relations.VendorCreditMemoEntityUsingStrVendorId, "VendorCreditMemo_")
			' "VendorCreditMemo_" must be the same alias given to the credit memo end of the first
			' relation.
			relations.Add(VendorCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "VendorCreditMemo_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the CreditMemoPurpose fields is compared with the instance's current
			' value.
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified CreditMemoPurpose</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="creditMemoPurposeInstance">CreditMemoPurpose instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal creditMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorCreditMemo to CreditMemoPurpose path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorCreditMemoEntityUsingStrVendorId, "VendorCreditMemo_")
			relations.Add(VendorCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "VendorCreditMemo_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 2.
			filter.Add(New FieldCompareValuePredicate(creditMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' This overload is unpaged and uses prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseReturn to Currency. A vendor qualifies when any of its
			' purchase returns is in the given currency.
			relations.Add(VendorEntityBase.Relations.PurchaseReturnEntityUsingStrVendorId, "PurchaseReturn_")
			' The start alias "PurchaseReturn_" ties this join to the return rows joined first.
			relations.Add(PurchaseReturnEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared. All currency paths here use ordinal 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseReturn to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseReturnEntityUsingStrVendorId, "PurchaseReturn_")
			relations.Add(PurchaseReturnEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing currency throws here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' The fetch is unpaged; only maxNumberOfItemsToReturn bounds it.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaServicePurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to ServicePurchase to Currency, joined through StrCurrencyId.
			relations.Add(VendorEntityBase.Relations.ServicePurchaseEntityUsingStrVendorId, "ServicePurchase_")
			' The start alias must equal "ServicePurchase_" from the first relation.
			relations.Add(ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ServicePurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared with the instance's current value.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaServicePurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to ServicePurchase to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.ServicePurchaseEntityUsingStrVendorId, "ServicePurchase_")
			relations.Add(ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ServicePurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' This overload is unpaged; related data follows prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Purchase to Currency. Vendor's own currency column is not used
			' here; that match is made through CreateFilterUsingForeignKeys.
			relations.Add(VendorEntityBase.Relations.PurchaseEntityUsingStrVendorId, "Purchase_")
			' "Purchase_" must match the alias of the purchase end in the first relation.
			relations.Add(PurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Purchase to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseEntityUsingStrVendorId, "Purchase_")
			relations.Add(PurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing currency throws here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse is applied.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseCost to Currency, joined through StrCurrencyId.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			' The start alias "PurchaseCost_" chains this join onto the cost rows.
			relations.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared with its current value.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseCost to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			relations.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' This overload has no paging; all matches up to the maximum are returned.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to AssetPurchase to Currency, joined through StrCurrencyId.
			relations.Add(VendorEntityBase.Relations.AssetPurchaseEntityUsingStrVendorId, "AssetPurchase_")
			' The start alias must equal "AssetPurchase_" from the first relation.
			relations.Add(AssetPurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to AssetPurchase to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetPurchaseEntityUsingStrVendorId, "AssetPurchase_")
			relations.Add(AssetPurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing currency throws here.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' The fetch is unpaged and uses prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseOrder to Currency, joined through StrCurrencyId.
			relations.Add(VendorEntityBase.Relations.PurchaseOrderEntityUsingStrVendorId, "PurchaseOrder_")
			' "PurchaseOrder_" must be the same alias given to the order end of the first
			' relation.
			relations.Add(PurchaseOrderEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Currency fields is compared with the instance's current value.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Currency</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="currencyInstance">Currency instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseOrder to Currency path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseOrderEntityUsingStrVendorId, "PurchaseOrder_")
			relations.Add(PurchaseOrderEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' This overload is unpaged; prefetchPathToUse decides the related loads.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified DebitMemoPurpose</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="debitMemoPurposeInstance">DebitMemoPurpose instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal debitMemoPurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorDebitMemo to DebitMemoPurpose, joined through
			' StrDebitMemoPurposeId.
			relations.Add(VendorEntityBase.Relations.VendorDebitMemoEntityUsingStrVendorId, "VendorDebitMemo_")
			' The start alias "VendorDebitMemo_" ties this join to the debit memo rows.
			relations.Add(VendorDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "VendorDebitMemo_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the DebitMemoPurpose fields is compared.
			filter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified DebitMemoPurpose</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="debitMemoPurposeInstance">DebitMemoPurpose instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal debitMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorDebitMemo to DebitMemoPurpose path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorDebitMemoEntityUsingStrVendorId, "VendorDebitMemo_")
			relations.Add(VendorDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "VendorDebitMemo_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing purpose throws here.
			filter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(2), ComparisonOperator.Equal))
			' The fetch is unpaged; only maxNumberOfItemsToReturn bounds it.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Location</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="locationInstance">Location instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Asset to Location, joined through StrLocationId.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			' The start alias must equal "Asset_" from the first relation.
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Location fields is compared with its current value.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Location</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="locationInstance">Location instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingLocationCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Asset to Location path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			relations.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(locationInstance.Fields(1), ComparisonOperator.Equal))
			' This overload is unpaged and applies prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Manufacturer</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="manufacturerInstance">Manufacturer instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Asset to Manufacturer, joined through StrManufacturerId.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			' "Asset_" must match the asset end alias of the first relation.
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the Manufacturer fields is compared.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Manufacturer</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="manufacturerInstance">Manufacturer instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingManufacturerCollectionViaAsset(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Asset to Manufacturer path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetEntityUsingStrVendorId, "Asset_")
			relations.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing manufacturer throws here.
			filter.Add(New FieldCompareValuePredicate(manufacturerInstance.Fields(2), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse is applied.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PaymentType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="paymentTypeInstance">PaymentType instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorReceiptVoucher to PaymentType, joined through
			' IntPaymentTypeId.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			' The start alias chains this join onto the receipt-voucher rows.
			relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 0 of the PaymentType fields is compared with the instance's current value.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PaymentType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="paymentTypeInstance">PaymentType instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorReceiptVoucher to PaymentType path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold the value at ordinal 0.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' This overload has no paging; all matches up to the maximum are returned.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PaymentType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="paymentTypeInstance">PaymentType instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to VendorPaymentVoucher to PaymentType. It is the payment
			' counterpart of the receipt path above.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			' The start alias must equal "VendorPaymentVoucher_" from the first relation.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 0 of the PaymentType fields is compared, the same ordinal as on the receipt
			' path.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PaymentType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="paymentTypeInstance">PaymentType instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to VendorPaymentVoucher to PaymentType path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorPaymentVoucher_")
			relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing payment type throws here.
			filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
			' The fetch is unpaged and uses prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Purchase</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="purchaseInstance">Purchase instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseCost to Purchase. A vendor qualifies when one of its
			' purchase costs joins to the given purchase through StrPurchaseId.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			' "PurchaseCost_" must be the alias given to the cost end of the first relation.
			relations.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Purchase fields is compared with its current value.
			filter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Purchase</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="purchaseInstance">Purchase instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseCost to Purchase path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			relations.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))
			' This overload is unpaged; prefetchPathToUse decides the related loads.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PurchaseCostType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="purchaseCostTypeInstance">PurchaseCostType instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseCost to PurchaseCostType, joined through
			' StrPurchaseCostTypeId.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			' The start alias ties this join to the cost rows joined first.
			relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 2 of the PurchaseCostType fields is compared.
			filter.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified PurchaseCostType</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="purchaseCostTypeInstance">PurchaseCostType instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseCostTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseCost to PurchaseCostType path as the paged
			' overload.
			relations.Add(VendorEntityBase.Relations.PurchaseCostEntityUsingStrVendorId, "PurchaseCost_")
			relations.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing cost type throws here.
			filter.Add(New FieldCompareValuePredicate(purchaseCostTypeInstance.Fields(2), ComparisonOperator.Equal))
			' The fetch is unpaged; only maxNumberOfItemsToReturn bounds it.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseOrder to Warehouse, joined through StrWarehouseId.
			relations.Add(VendorEntityBase.Relations.PurchaseOrderEntityUsingStrVendorId, "PurchaseOrder_")
			' The start alias must equal "PurchaseOrder_" from the first relation.
			relations.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Warehouse fields is compared. All warehouse paths here use ordinal
			' 1.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchaseOrder(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseOrder to Warehouse path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseOrderEntityUsingStrVendorId, "PurchaseOrder_")
			relations.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must hold the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' This overload is unpaged and applies prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to PurchaseReturn to Warehouse, joined through StrWarehouseId.
			relations.Add(VendorEntityBase.Relations.PurchaseReturnEntityUsingStrVendorId, "PurchaseReturn_")
			' "PurchaseReturn_" must match the return end alias of the first relation.
			relations.Add(PurchaseReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Warehouse fields is compared with its current value.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchaseReturn(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to PurchaseReturn to Warehouse path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseReturnEntityUsingStrVendorId, "PurchaseReturn_")
			relations.Add(PurchaseReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing warehouse throws here.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' The fetch is unpaged; prefetchPathToUse is applied.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to Purchase to Warehouse, joined through StrWarehouseId.
			relations.Add(VendorEntityBase.Relations.PurchaseEntityUsingStrVendorId, "Purchase_")
			' The start alias chains this join onto the purchase rows.
			relations.Add(PurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Warehouse fields is compared.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to Purchase to Warehouse path as the paged overload.
			relations.Add(VendorEntityBase.Relations.PurchaseEntityUsingStrVendorId, "Purchase_")
			relations.Add(PurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The instance must not be Nothing and must carry the value at ordinal 1.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' This overload has no paging; all matches up to the maximum are returned.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param>
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' The path is Vendor to AssetPurchase to Warehouse, joined through StrWarehouseId.
			relations.Add(VendorEntityBase.Relations.AssetPurchaseEntityUsingStrVendorId, "AssetPurchase_")
			' The start alias must equal "AssetPurchase_" from the first relation.
			relations.Add(AssetPurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Ordinal 1 of the Warehouse fields is compared with the instance's current value.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function 


		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects which are related via a path to the specified Warehouse</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="collectionToFill">IEntityCollection to fill with the entity objects fetched. Using a typed collection e.g. VendorCollection, will save you a cast in your code. Make sure the type of the collection is the same as the type of the entity, or the call will fail.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, ALL items which comply to the filters specified will be retrieved.</param>
		''' <param name="sortClauses">The sort clauses to sort the result in each entity collection. When multiple entity collections are being retrieved, the sortClause parameter represents the sort clause for the entity collection at index 0, the second sortClause for the 2nd entity collection, etc.<br/>When list of sorts per collection is required (because an object graph is being fetched), use the other overload of this method which accepts a list of sortexpressions.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating instances of new entity objects when data is fetched within the collectionToFill. Specify a typed factory when retrieving entities of a single type and don't need to Cast the resulting EntityBase objects, otherwise use the entityfactory of a base class to retrieve the instances of different types in the collection to fill.</param> 
		''' <param name="warehouseInstance">Warehouse instance to base the related entities to fetch to.</param>
		''' <param name="prefetchPathToUse">The path (or graph) to prefetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaAssetPurchase(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim entityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			Dim relations as RelationCollection = New RelationCollection()
			' This is the same Vendor to AssetPurchase to Warehouse path as the paged overload.
			relations.Add(VendorEntityBase.Relations.AssetPurchaseEntityUsingStrVendorId, "AssetPurchase_")
			relations.Add(AssetPurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' A Nothing warehouse throws here.
			filter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' The fetch is unpaged and uses prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function 

		''' <summary>Performs a delete of multiple Vendor entities using the passed in filter</summary>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="accountInstance">The instance of Account to base the related entities to delete to.</param>
		''' <param name="currencyInstance">The instance of Currency to base the related entities to delete to.</param>
		''' <returns>The amount of rows affected.</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			Dim selectFilter As IPredicateExpression
			Dim entityFields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			' The rows deleted are exactly the ones the foreign-key filter matches. No other
			' condition is added.
			selectFilter = CreateFilterUsingForeignKeys(accountInstance, currencyInstance, entityFields)
			' The returned integer is the row count reported by the base delete.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function

		''' <summary>Updates in one go all entities in the database which match the filter supplied by the 'filter'
		''' parameter. The field(s) to update and their new value(s) are stored in the entity objects in
		''' the 1st parameter, entityWithNewValues. This entity is bound to the new values of the entity.
		''' If this entity is not dirty and therefore the new values have not been specified, an ORMQueryExecutionException 
		''' is thrown.
		''' </summary>
		''' <param name="entityWithNewValues">Entity which holds the fields to update in the database and their new values.</param>
		''' <param name="containingTransaction">If the containing transaction is specified (is not Nothing) then this action will be performed within that transaction, otherwise a new transaction will be started.</param>
		''' <param name="accountInstance">The instance of Account to base the related entities to delete to.</param>
		''' <param name="currencyInstance">The instance of Currency to base the related entities to delete to.</param>
		''' <returns>Amount of rows affected</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			Dim entityFields As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
			' This is the same foreign-key filter that DeleteMulti uses, so the two methods select
			' identical row sets for the same account and currency.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, currencyInstance, entityFields)
			' Each changed field of entityWithNewValues is written to every matched row in a
			' single statement.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary> Determines which connection to use, an open transaction or the default connection. </summary>
		''' <param name="transactionToUse"> The transaction to use. </param>
		''' <returns> The IDBConnection to use for database access.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' The choice of connection is delegated to DbUtils, so this DAO uses the same
			' connection rules as the rest of the data layer.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary> Creates a new DataAdapter object and returns it. </summary>
		''' <returns> A new dbDataAdapter processing a query.</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is obtained from DbUtils so that it matches the provider behind
			' DetermineConnectionToUse.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates the filter to use with update/delete queries for the current entity using the related entity instances.</summary>
		''' <param name="accountInstance">Instance of Account to create filter for</param>
		''' <param name="currencyInstance">Instance of Currency to create filter for</param>
		''' <param name="fieldsToReturn">The fields to return.</param>
		''' <returns>the filter to use with update/delete queries for the current entity using the related entity instances.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Both instances are optional and each one adds at most one condition. Account set and
			' currency Nothing gives one predicate; both set gives two predicates joined with AND.
			' With both Nothing the expression holds no predicates at all.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' Ordinal 30 of the Vendor field set is the column compared with the account's
				' StrAccountId. The ordinal is positional, so reordering Vendor's fields changes
				' which column is matched. DirectCast throws InvalidCastException unless the
				' instance is an AccountEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(30), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If				
			If currencyInstance IsNot Nothing Then
				' Ordinal 29 of the Vendor field set is compared with the currency's
				' StrCurrencyId. The value is read here, once, so changing the instance after the
				' filter is built has no effect on it. A non-CurrencyEntity instance throws
				' InvalidCastException.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(29), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If				
			Return toReturn
		End Function
	End Class
End Namespace
