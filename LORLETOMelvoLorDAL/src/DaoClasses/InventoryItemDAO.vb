Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>DAO class for the Entity(+derived) InventoryItem</summary>
	Public Class InventoryItemDAO
		Inherits DaoBase

	#Region "Standard DAO method implementations"		
		''' <summary>Creates a new InventoryItemDAO object</summary>
		Public Sub New()
			' The parameterless constructor always uses the Access dynamic query engine, so
			' queries from this DAO are generated in the Access SQL dialect. It declares no
			' inheritance hierarchy and uses the entity name "InventoryItemEntity" together with
			' the InventoryItem factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "InventoryItemEntity", new InventoryItemEntityFactory())
		End Sub

		''' <summary>Creates a new InventoryItemDAO object using the supplied parameters</summary>
		''' <param name="inheritanceInfoProviderToUse">The IInheritanceInfoProvider instance to use.</param>
		''' <param name="dqeToUse">The DataQueryEngine Instance to use.</param>
		''' <param name="typeOfInheritance">The type of inheritance hierarchy used.</param>
		''' <param name="entityName">The entity name used.</param>
		''' <param name="entityFactory">The entity factory.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Code inside the assembly can pass another query engine, inheritance type or factory.
			' All of them are handed unchanged to the base class.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
			
		''' <summary>Retrieves  N InventoryItemEntity objects (entities with inheritance. This method will use a 2 step fetch for every entity, which can cause major performance impact.) inside the datasource pointed to by the dataAccessAdapter, matching the filter supplied in selectFilter.</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="Filter">The optional additional filter to be used to limit the resultset</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <param name="categoryInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="manufacturerInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="unitOfMeasurementInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' set the entity factory to use in parent, needed in GetMulti() 
			MyBase.EntityFactoryToUse = entityFactoryToUse
			' Creating the InventoryItem field set is needed because CreateFilterUsingForeignKeys
			' builds its predicates on fields 5, 6 and 7 of this set. Those predicates therefore
			' target InventoryItem columns.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			' Each instance that is Nothing is skipped, so any mix of the three can be given. An
			' instance of the wrong entity type throws inside the helper.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, fieldsToReturn)
			' The caller's Filter is ANDed onto the foreign-key conditions, so it can only narrow
			' the result further. If all three instances and Filter are Nothing, selectFilter
			' stays empty, and only maxNumberOfItemsToReturn and paging limit the fetch.
			If Filter IsNot Nothing Then
				selectFilter.AddWithAnd(Filter)
			End If
			' No relations are passed, so there is no join for Filter to use. Filter should
			' therefore only compare InventoryItem fields. The factory is not passed as an
			' argument; it reaches the fetch only through the base property that was set above.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function


		''' <summary>Performs a GetMulti action which will return just a datatable, with the resultset. No entity objects are involved. This can for example be used to
		''' retrieve just a list of 1 field for the entityType focused on. If an inheritance hierarchy is targetted, the entities of the whole hierarchy will be queried (and joined if necessary)</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="selectFilter">Predicate expression which should be used as the where clause in the retrieval query</param>
		''' <param name="relations">A RelationCollection object with the relations to walk to get to the targeted field(s) in the selectFilter</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>A datatable containing the resultset of the query specified. The Datatable object will contain the requested fields as its columns as well as their values in the rows. All entities
		''' which apply to the filter criteria in selectFilter are joined together to form the resultset</returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' The call is passed straight through with no entity factory and no transaction
			' argument. Whatever relations are needed for fields in selectFilter must be supplied
			' by the caller.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves  a CustomerDeliveryNoteCollection related to this object through a relation called: CustomerDeliveryNoteDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerDeliveryNoteInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerDeliveryNoteInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This joins InventoryItem to the delivery note detail rows over StrProductId and
			' names the joined detail set "CustomerDeliveryNoteDetail_". The next relation starts
			' from that alias, so this one has to be added first.
			relations.Add(InventoryItemEntityBase.Relations.CustomerDeliveryNoteDetailEntityUsingStrProductId, "CustomerDeliveryNoteDetail_")
			' From the aliased detail rows, this continues to the delivery note header. The header
			' side gets an empty alias, so the filter below has to use a header field without an
			' alias. JoinHint.None leaves the join type as the relation defines it.
			relations.Add(CustomerDeliveryNoteDetailEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' customerDeliveryNoteInstance must not be Nothing, because Fields(1) is read without
			' a check. No separate value is given, so the comparison takes the current value of
			' that field on the instance.
			selectFilter.Add(New FieldCompareValuePredicate(customerDeliveryNoteInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged overload, and pageNumber is 1-based. The factory is passed to the
			' base GetMulti instead of being stored on the DAO as the foreign-key overload does.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a CustomerDeliveryNoteCollection related to this object through a relation called: CustomerDeliveryNoteDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerDeliveryNoteInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerDeliveryNoteInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join runs over the same detail alias as the paged overload. The alias must match
			' the start alias of the next relation exactly.
			relations.Add(InventoryItemEntityBase.Relations.CustomerDeliveryNoteDetailEntityUsingStrProductId, "CustomerDeliveryNoteDetail_")
			relations.Add(CustomerDeliveryNoteDetailEntityBase.Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The instance has to be a loaded delivery note, because the value in its field at
			' position 1 becomes the equality value.
			selectFilter.Add(New FieldCompareValuePredicate(customerDeliveryNoteInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path instead of paging, so all matching rows are
			' fetched, up to maxNumberOfItemsToReturn.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a CustomerQuotationCollection related to this object through a relation called: CustomerQuotationDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerQuotationInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerQuotationInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This joins items to quotation detail rows over StrProductId under the alias
			' "CustomerQuotationDetail_", which the following relation relies on.
			relations.Add(InventoryItemEntityBase.Relations.CustomerQuotationDetailEntityUsingStrProductId, "CustomerQuotationDetail_")
			' This goes from the quotation detail alias to the quotation header with no alias on
			' the header side, and the header is what the filter compares against.
			relations.Add(CustomerQuotationDetailEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerQuotationId, "CustomerQuotationDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' customerQuotationInstance may not be Nothing. The comparison value is taken from its
			' field at position 1.
			selectFilter.Add(New FieldCompareValuePredicate(customerQuotationInstance.Fields(1), ComparisonOperator.Equal))
			' The paged variant passes pageNumber and pageSize through unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a CustomerQuotationCollection related to this object through a relation called: CustomerQuotationDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerQuotationInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerQuotationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This is the same two-step join as the paged quotation overload. The detail alias
			' must be added before the header relation that refers to it.
			relations.Add(InventoryItemEntityBase.Relations.CustomerQuotationDetailEntityUsingStrProductId, "CustomerQuotationDetail_")
			relations.Add(CustomerQuotationDetailEntityBase.Relations.CustomerQuotationEntityUsingStrCustomerQuotationId, "CustomerQuotationDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The filter value comes from the quotation instance's field at position 1, so the
			' instance must be set and must not be Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(customerQuotationInstance.Fields(1), ComparisonOperator.Equal))
			' This variant has no paging. The prefetch path is passed on with the relations and
			' the filter.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a CustomerReturnCollection related to this object through a relation called: CustomerReturnDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerReturnInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerReturnInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to customer return detail rows over StrProductId, and the alias
			' "CustomerReturnDetail_" names the detail side for the next relation.
			relations.Add(InventoryItemEntityBase.Relations.CustomerReturnDetailEntityUsingStrProductId, "CustomerReturnDetail_")
			' This reaches the return header from the detail alias, and the header is left
			' unaliased for the filter.
			relations.Add(CustomerReturnDetailEntityBase.Relations.CustomerReturnEntityUsingStrCustomerReturnId, "CustomerReturnDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' customerReturnInstance must not be Nothing, since its Fields(1) is read directly.
			selectFilter.Add(New FieldCompareValuePredicate(customerReturnInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged call. The factory is passed per call and is not kept on the DAO.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a CustomerReturnCollection related to this object through a relation called: CustomerReturnDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerReturnInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerReturnInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged return overload, and the alias must match the
			' one used in the header relation.
			relations.Add(InventoryItemEntityBase.Relations.CustomerReturnDetailEntityUsingStrProductId, "CustomerReturnDetail_")
			relations.Add(CustomerReturnDetailEntityBase.Relations.CustomerReturnEntityUsingStrCustomerReturnId, "CustomerReturnDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The value of the return instance's field at position 1 limits the result to items on
			' that return.
			selectFilter.Add(New FieldCompareValuePredicate(customerReturnInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and no page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a CustomerSaleCollection related to this object through a relation called: CustomerSaleDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerSaleInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerSaleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to sale detail rows over StrProductId under the alias
			' "CustomerSaleDetail_".
			relations.Add(InventoryItemEntityBase.Relations.CustomerSaleDetailEntityUsingStrProductId, "CustomerSaleDetail_")
			' This continues from the sale detail alias to the sale header. Because the header has
			' no alias, an unaliased header field is the one that can match it.
			relations.Add(CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId, "CustomerSaleDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' customerSaleInstance must not be Nothing. Its field at position 1 supplies the value
			' to match.
			selectFilter.Add(New FieldCompareValuePredicate(customerSaleInstance.Fields(1), ComparisonOperator.Equal))
			' The paged overload passes pageNumber and pageSize on as given.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a CustomerSaleCollection related to this object through a relation called: CustomerSaleDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="customerSaleInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerSaleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This is the same join as in the paged sale overload, with the detail alias added
			' first.
			relations.Add(InventoryItemEntityBase.Relations.CustomerSaleDetailEntityUsingStrProductId, "CustomerSaleDetail_")
			relations.Add(CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId, "CustomerSaleDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The value of the sale instance's field at position 1 is compared for equality
			' against the joined header.
			selectFilter.Add(New FieldCompareValuePredicate(customerSaleInstance.Fields(1), ComparisonOperator.Equal))
			' This uses a prefetch path instead of paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a PosCollection related to this object through a relation called: Posdetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="posInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPosCollectionViaPosdetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal posInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to point-of-sale detail rows over StrProductId under the alias
			' "Posdetail_", which the next relation starts from.
			relations.Add(InventoryItemEntityBase.Relations.PosdetailEntityUsingStrProductId, "Posdetail_")
			' This reaches the point-of-sale header through StrPosid from the detail alias, and
			' the header is left unaliased.
			relations.Add(PosdetailEntityBase.Relations.PosEntityUsingStrPosid, "Posdetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' posInstance must not be Nothing. The comparison value is the one held in its
			' Fields(1).
			selectFilter.Add(New FieldCompareValuePredicate(posInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged point-of-sale lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a PosCollection related to this object through a relation called: Posdetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="posInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPosCollectionViaPosdetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal posInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged point-of-sale overload, and the detail alias
			' must be registered before it is referenced.
			relations.Add(InventoryItemEntityBase.Relations.PosdetailEntityUsingStrProductId, "Posdetail_")
			relations.Add(PosdetailEntityBase.Relations.PosEntityUsingStrPosid, "Posdetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The value of the point-of-sale instance's field at position 1 limits the items to
			' that receipt's lines.
			selectFilter.Add(New FieldCompareValuePredicate(posInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a PurchaseCollection related to this object through a relation called: PurchaseDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to purchase detail rows over StrProductId under the alias
			' "PurchaseDetail_".
			relations.Add(InventoryItemEntityBase.Relations.PurchaseDetailEntityUsingStrProductId, "PurchaseDetail_")
			' From the purchase detail alias, this reaches the purchase header, which is left
			' unaliased so the filter below can apply to it.
			relations.Add(PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' purchaseInstance must not be Nothing, because its field at position 1 is read for
			' the value.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged purchase lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a PurchaseCollection related to this object through a relation called: PurchaseDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseCollectionViaPurchaseDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged purchase overload, and the alias ties the two
			' relations together.
			relations.Add(InventoryItemEntityBase.Relations.PurchaseDetailEntityUsingStrProductId, "PurchaseDetail_")
			relations.Add(PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The value is taken from the purchase instance's field at position 1.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseInstance.Fields(1), ComparisonOperator.Equal))
			' This variant takes a prefetch path and no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a PurchaseOrderCollection related to this object through a relation called: PurchaseOrderDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseOrderInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseOrderInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to purchase order detail rows over StrProductId under the alias
			' "PurchaseOrderDetail_".
			relations.Add(InventoryItemEntityBase.Relations.PurchaseOrderDetailEntityUsingStrProductId, "PurchaseOrderDetail_")
			' This continues from that alias to the purchase order header, and the header side has
			' no alias.
			relations.Add(PurchaseOrderDetailEntityBase.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId, "PurchaseOrderDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' purchaseOrderInstance must not be Nothing. Its field at position 1 supplies the
			' equality value.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseOrderInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged purchase order lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a PurchaseOrderCollection related to this object through a relation called: PurchaseOrderDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseOrderInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseOrderInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged purchase order overload, and the detail alias
			' comes first.
			relations.Add(InventoryItemEntityBase.Relations.PurchaseOrderDetailEntityUsingStrProductId, "PurchaseOrderDetail_")
			relations.Add(PurchaseOrderDetailEntityBase.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId, "PurchaseOrderDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The current value of the purchase order instance's field at position 1 is matched
			' against the joined header.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseOrderInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and has no page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a PurchaseReturnCollection related to this object through a relation called: PurchaseReturnDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseReturnInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseReturnInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to purchase return detail rows over StrProductId under the alias
			' "PurchaseReturnDetail_".
			relations.Add(InventoryItemEntityBase.Relations.PurchaseReturnDetailEntityUsingStrProductId, "PurchaseReturnDetail_")
			' From the detail alias, this reaches the purchase return header, which is left
			' unaliased for the filter.
			relations.Add(PurchaseReturnDetailEntityBase.Relations.PurchaseReturnEntityUsingStrPurchaseReturnId, "PurchaseReturnDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' purchaseReturnInstance must not be Nothing, because Fields(1) is read without a
			' check.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseReturnInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged purchase return lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a PurchaseReturnCollection related to this object through a relation called: PurchaseReturnDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="purchaseReturnInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal purchaseReturnInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged purchase return overload, and the alias must
			' match in both relations.
			relations.Add(InventoryItemEntityBase.Relations.PurchaseReturnDetailEntityUsingStrProductId, "PurchaseReturnDetail_")
			relations.Add(PurchaseReturnDetailEntityBase.Relations.PurchaseReturnEntityUsingStrPurchaseReturnId, "PurchaseReturnDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The equality value comes from the purchase return instance's field at position 1.
			selectFilter.Add(New FieldCompareValuePredicate(purchaseReturnInstance.Fields(1), ComparisonOperator.Equal))
			' This variant passes a prefetch path instead of page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a RequestForProposalCollection related to this object through a relation called: RequestForProposalDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="requestForProposalInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal requestForProposalInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to proposal request detail rows over StrProductId under the alias
			' "RequestForProposalDetail_".
			relations.Add(InventoryItemEntityBase.Relations.RequestForProposalDetailEntityUsingStrProductId, "RequestForProposalDetail_")
			' This continues to the proposal request header through StrRfpid, and the header side
			' stays unaliased.
			relations.Add(RequestForProposalDetailEntityBase.Relations.RequestForProposalEntityUsingStrRfpid, "RequestForProposalDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' requestForProposalInstance must not be Nothing. Its field at position 1 gives the
			' value to match.
			selectFilter.Add(New FieldCompareValuePredicate(requestForProposalInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged proposal request lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a RequestForProposalCollection related to this object through a relation called: RequestForProposalDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="requestForProposalInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal requestForProposalInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged proposal request overload, and the detail alias
			' is added before it is used.
			relations.Add(InventoryItemEntityBase.Relations.RequestForProposalDetailEntityUsingStrProductId, "RequestForProposalDetail_")
			relations.Add(RequestForProposalDetailEntityBase.Relations.RequestForProposalEntityUsingStrRfpid, "RequestForProposalDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The value of the proposal request instance's field at position 1 limits the result
			' to items on that request.
			selectFilter.Add(New FieldCompareValuePredicate(requestForProposalInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a StockAdjustmentCollection related to this object through a relation called: StockAdjustmentDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockAdjustmentInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockAdjustmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to stock adjustment detail rows over StrProductId under the alias
			' "StockAdjustmentDetail_".
			relations.Add(InventoryItemEntityBase.Relations.StockAdjustmentDetailEntityUsingStrProductId, "StockAdjustmentDetail_")
			' From the detail alias, this reaches the stock adjustment header, which has no alias.
			relations.Add(StockAdjustmentDetailEntityBase.Relations.StockAdjustmentEntityUsingStrStockAdjustmentId, "StockAdjustmentDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' stockAdjustmentInstance must not be Nothing, since its Fields(1) is read directly.
			selectFilter.Add(New FieldCompareValuePredicate(stockAdjustmentInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged stock adjustment lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a StockAdjustmentCollection related to this object through a relation called: StockAdjustmentDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockAdjustmentInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockAdjustmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged stock adjustment overload, with the alias
			' shared by both relations.
			relations.Add(InventoryItemEntityBase.Relations.StockAdjustmentDetailEntityUsingStrProductId, "StockAdjustmentDetail_")
			relations.Add(StockAdjustmentDetailEntityBase.Relations.StockAdjustmentEntityUsingStrStockAdjustmentId, "StockAdjustmentDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The equality value is read from the stock adjustment instance's field at position 1.
			selectFilter.Add(New FieldCompareValuePredicate(stockAdjustmentInstance.Fields(1), ComparisonOperator.Equal))
			' This variant uses a prefetch path instead of paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a StockTransferCollection related to this object through a relation called: StockTransferDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockTransferInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockTransferCollectionViaStockTransferDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockTransferInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to stock transfer detail rows over StrProductId under the alias
			' "StockTransferDetail_".
			relations.Add(InventoryItemEntityBase.Relations.StockTransferDetailEntityUsingStrProductId, "StockTransferDetail_")
			' This continues from the detail alias to the stock transfer header, which is left
			' unaliased.
			relations.Add(StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId, "StockTransferDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' stockTransferInstance must not be Nothing. Its field at position 1 supplies the
			' value.
			selectFilter.Add(New FieldCompareValuePredicate(stockTransferInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged stock transfer lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a StockTransferCollection related to this object through a relation called: StockTransferDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockTransferInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockTransferCollectionViaStockTransferDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockTransferInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged stock transfer overload, and the detail alias
			' comes before the header relation.
			relations.Add(InventoryItemEntityBase.Relations.StockTransferDetailEntityUsingStrProductId, "StockTransferDetail_")
			relations.Add(StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId, "StockTransferDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The stock transfer instance's field at position 1 is compared for equality with the
			' joined header.
			selectFilter.Add(New FieldCompareValuePredicate(stockTransferInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and no page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a StockWasteCollection related to this object through a relation called: StockWasteDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockWasteInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockWasteCollectionViaStockWasteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockWasteInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Items are linked to stock waste detail rows over StrProductId under the alias
			' "StockWasteDetail_".
			relations.Add(InventoryItemEntityBase.Relations.StockWasteDetailEntityUsingStrProductId, "StockWasteDetail_")
			' From the detail alias, this reaches the stock waste header, which has no alias of
			' its own.
			relations.Add(StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId, "StockWasteDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' stockWasteInstance must not be Nothing, because its Fields(1) is read without a
			' check.
			selectFilter.Add(New FieldCompareValuePredicate(stockWasteInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged stock waste lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a StockWasteCollection related to this object through a relation called: StockWasteDetail_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="stockWasteInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingStockWasteCollectionViaStockWasteDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal stockWasteInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join is the same as in the paged stock waste overload, and the alias links the
			' two relations.
			relations.Add(InventoryItemEntityBase.Relations.StockWasteDetailEntityUsingStrProductId, "StockWasteDetail_")
			relations.Add(StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId, "StockWasteDetail_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The equality value comes from the stock waste instance's field at position 1.
			selectFilter.Add(New FieldCompareValuePredicate(stockWasteInstance.Fields(1), ComparisonOperator.Equal))
			' This variant passes a prefetch path instead of page arguments.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves  a WarehouseCollection related to this object through a relation called: InventoryStock_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="CollectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="warehouseInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="pageNumber">The page number to retrieve (1-based)</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaInventoryStock(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Unlike the document lookups, this link runs through the stock rows: items are joined
			' to InventoryStock over StrProductId under the alias "InventoryStock_".
			relations.Add(InventoryItemEntityBase.Relations.InventoryStockEntityUsingStrProductId, "InventoryStock_")
			' This continues from the stock alias to the warehouse through StrWarehouseId, and the
			' warehouse side stays unaliased for the filter.
			relations.Add(InventoryStockEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "InventoryStock_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' warehouseInstance must not be Nothing. Its field at position 1 gives the warehouse
			' value to match.
			selectFilter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged warehouse lookup.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves  a WarehouseCollection related to this object through a relation called: InventoryStock_</summary>
		''' <param name="containingTransaction">A Transaction object with which this action should participate.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to perform. If no sorting is required, specify null.</param>
		''' <param name="entityFactoryToUse">If an inheritance hierarchy is to be fetched (3 or 4) you can specify here which entity factory to use to produce the specific entities in the result set. This is used to support projections.</param>
		''' <param name="warehouseInstance">The object related to the entity targeted in this relationship</param>
		''' <param name="prefetchPathToUse">A previously build Prefetch Path.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingWarehouseCollectionViaInventoryStock(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The join runs through the same stock rows as in the paged warehouse overload, and
			' the alias is added before the warehouse relation.
			relations.Add(InventoryItemEntityBase.Relations.InventoryStockEntityUsingStrProductId, "InventoryStock_")
			relations.Add(InventoryStockEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "InventoryStock_", string.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The warehouse instance's field at position 1 limits the result to items that have
			' stock rows for that warehouse.
			selectFilter.Add(New FieldCompareValuePredicate(warehouseInstance.Fields(1), ComparisonOperator.Equal))
			' This overload takes a prefetch path and does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes entities from the persistent storage, using the predicate filter and/or related entities filter specified. UpdateRestriction filtering is
		''' supported.</summary>
		''' <param name="categoryInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="manufacturerInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="unitOfMeasurementInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="containingTransaction">The transaction object you want this operation to participate in or NULL</param>
		''' <returns>The amount of entities affected by this action.</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity) As Integer
			Dim inventoryItemEntityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, inventoryItemEntityFields)

			' With all three instances Nothing the filter holds no conditions, so the delete is
			' not narrowed at all and reaches every InventoryItem row. Each non-Nothing instance
			' adds one more equality, and the conditions are combined with AND, so more instances
			' delete fewer rows.
			Return MyBase.DeleteMulti(containingTransaction, filter)
		End Function

		''' <summary>Updates entities directly in the persistent storage, using the predicate filter as well as the values in the fields of the EntityWithNewValues object parameter. UpdateRestriction filtering is
		''' supported (If UpdateRestriction is to be used, the relationsToFollow parameter will contain the relations needed for those restriction, otherwise it's optional and can be set to Nothing.
		''' If there are no relations to follow, this collection should be a new collection introduced in normal code</summary>
		''' <param name="entityWithNewValues">The entity object holding the new values to persist into the database</param>
		''' <param name="categoryInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="manufacturerInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="unitOfMeasurementInstance">Instance of an FK class. The field values of this object will be used as filter values in the where clause</param>
		''' <param name="containingTransaction">The transaction object you want this operation to participate in or NULL</param>
		''' <returns>The amount of entities affected by this action.</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity) As Integer
			Dim inventoryItemEntityFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, inventoryItemEntityFields)

			' The same rule as DeleteMulti holds here. With all three instances Nothing the filter
			' is empty, so the new values from entityWithNewValues are written to every
			' InventoryItem row. Passing one or more instances limits the update to rows matching
			' all of them.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

		#End Region	
		
		#Region "Custom DAO code"
		''' <summary>Method which will determine which connection to use in a call, and will return this connection. If no connection is present in the transaction object, a new instance
		''' is contained inside it. </summary>
		''' <param name="transactionToUse">The transaction object to use.</param>
		''' <returns>the connection to use for a query</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection selection is delegated to DbUtils, so a call that has a transaction and
			' one without both get their connection from the same place.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Will create a new Adapter object and returns it. </summary>
		''' <returns>An empty Adapter object</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Adapter creation is also delegated to DbUtils, which keeps it consistent with the
			' connection chosen above.
			Return DbUtils.CreateDataAdapter()
		End Function
	#End Region

	#Region "Included code"

		''' <summary>Creates the filter using the entity instances supplied here.</summary>
		''' <returns>IPredicateExpression to use.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' The expression starts empty and gains one equality per supplied instance. Add on a
			' PredicateExpression joins with AND, so a row must match every given foreign key. If
			' no instance is given, the expression is returned with no conditions, and callers
			' then apply no foreign-key limit.
			Dim filter As IPredicateExpression = New PredicateExpression()
			If categoryInstance IsNot Nothing Then
				' The instance is only declared as IEntity, but CType requires a CategoryEntity
				' here. Passing any other entity type throws InvalidCastException before any query
				' runs. The value is read from StrCategory at the time the filter is built.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, (CType(categoryInstance, CategoryEntity)).StrCategory))
			End If
			If manufacturerInstance IsNot Nothing Then
				' The instance must be a ManufacturerEntity, or CType throws. Position 5 in
				' fieldsToReturn is a fixed index, so it selects the right column only while the
				' field order of the InventoryItem fields object stays as it is.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, (CType(manufacturerInstance, ManufacturerEntity)).StrManufacturerId))
			End If
			If unitOfMeasurementInstance IsNot Nothing Then
				' The instance must be a UnitOfMeasurementEntity, or CType throws. Like indexes 5
				' and 6, index 7 is positional, so a change in the field order of the entity would
				' move this comparison to a different column without any compile error.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(7), ComparisonOperator.Equal, (CType(unitOfMeasurementInstance, UnitOfMeasurementEntity)).StrUnitOfMeasurement))
			End If

			Return filter
		End Function

	#End Region

	End Class
End Namespace
