Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses

	''' <summary>Collection of PurchaseReturnEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseReturnCollection
		Inherits EntityCollectionBase(Of PurchaseReturnEntity)


#Region "Class Constructors"
		''' <summary> CTor. Constructs a collection using the PurchaseReturnEntityFactory</summary>
		Public Sub New()
			' New elements come from PurchaseReturnEntityFactory. The fetch methods below pass
			' EntityFactoryToUse to the DAO, so a factory given through the other constructor
			' changes the type of entity those fetches create.
			MyBase.New(New PurchaseReturnEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of this collection. The entities will be owned by the collection and the lifetime will be the same as the lifetime of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of PurchaseReturnEntity))
			MyBase.New(New PurchaseReturnEntityFactory())
			' The base is built with the default factory before the initial entities are added.
			' Later fetches into this collection therefore use PurchaseReturnEntityFactory,
			' whatever the initial items are.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">Factory used to create new PurchaseReturnEntity objects. If these objects are created by this collection, these objects will be of the type produced by the factory. For every sub-collection, the same factory is used in that sub-collection. The lifetime of the factory instance is assumed to be longer than that of this collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="info">Serialization info class</param>
		''' <param name="context">The context info about the serialization process</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This is the deserialization constructor for this Serializable type. The class
			' declares no fields of its own, so forwarding to the base is all there is to restore.
			MyBase.New(info, context)
		End Sub

#End Region


#Region "Methods for fetching related entity stored in a Foreign key field."

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related via a Many:1 relation with the passed in CurrencyEntity instance.
		''' </summary>
		''' <remarks>After the method successfully completes, the Currency property of the contained PurchaseReturnEntity objects are filled.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the PurchaseReturnEntity objects to return. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, adds no extra
			' filter, and passes page number and page size of 0 unchanged to the paging overload.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related via a Many:1 relation with the passed in CurrencyEntity instance.
		''' </summary>
		''' <remarks>After the method successfully completes, the Currency property of the contained PurchaseReturnEntity objects are filled.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the PurchaseReturnEntity objects to return. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID</param>
		''' <param name="Filter">Extra filter to limit the PurchaseReturnEntity objects to return.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same defaults as the overload above. The caller's filter is passed on next to the
			' three related instances.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related via a Many:1 relation with the passed in CurrencyEntity instance.
		''' </summary>
		''' <remarks>After the method successfully completes, the Currency property of the contained PurchaseReturnEntity objects are filled.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the PurchaseReturnEntity objects to return. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="Filter">Extra filter to limit the PurchaseReturnEntity objects to return.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page number and page size of 0 and 0 are forwarded as they are.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function


		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related via a Many:1 relation with the passed in CurrencyEntity instance.
		''' </summary>
		''' <remarks>After the method successfully completes, the Currency property of the contained PurchaseReturnEntity objects are filled.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the PurchaseReturnEntity objects to return. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="Filter">Extra filter to limit the PurchaseReturnEntity objects to return.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim useCB As Boolean
			Dim am As DaoClasses.PurchaseReturnDAO
			useCB = False

			' The DAO path is taken as soon as any one of currency, vendor or warehouse is set.
			' For example, vendor alone is enough, and the other two reach the DAO as Nothing.
			useCB = useCB Or (Not currencyInstance Is Nothing)
			useCB = useCB Or (Not vendorInstance Is Nothing)
			useCB = useCB Or (Not warehouseInstance Is Nothing)

			' Only when all three instances are Nothing does the call become a plain filtered
			' fetch.
			If Not useCB Then
				' This falls back to the base GetMulti with the same filter, limit, sort and
				' paging. The Clear below is not reached on this path.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			If (Not MyBase.SuppressClearInGetMulti) Then
				' The collection is cleared before the fetch, so results replace the current
				' contents. If SuppressClearInGetMulti is set, existing entities stay in the
				' collection while the DAO loads into it. If the DAO call fails after clearing,
				' the collection is left empty.
				Clear()
			End If

			am = DAOFactory.CreatePurchaseReturnDAO()
			' The DAO loads straight into Me under the collection's Transaction. The instances are
			' passed in the order currency, vendor, warehouse. Keep that order in step with the
			' DAO signature, since all three have the same declared type and a swap would still
			' compile.
			Return am.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, currencyInstance, vendorInstance, warehouseInstance, pageNumber, pageSize)
		End Function

#End Region

		''' <summary>Removes the relation with the passed in PurchaseReturnEntity to the member of this collection where a Many:1 relation is defined between a a member of this collection and the passed in entity, using the FK fields.</summary>
		''' <remarks>"Removing" means updating the foreign key fields of the affected entity in the database. This method executes a direct update extremely efficient routine which doesn't need to fetch the collection first before removing the elements.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance used to determine which PurchaseReturnEntity elements to remove. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID.</param>
		''' <returns>Number of affected elements if a transaction is added to this collection.</returns>
		Public Function DeleteMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim am As DaoClasses.PurchaseReturnDAO = DAOFactory.CreatePurchaseReturnDAO()

			' The three instances go straight to the DAO's DeleteMulti, in the same order as the
			' fetch. This collection's in-memory contents are neither read nor changed, so
			' entities already loaded may no longer match the database afterwards. There is no
			' fallback when all three are Nothing.
			Return am.DeleteMulti(MyBase.Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function

		''' <summary>Updates the relation to the passed in PurchaseReturnEntity all members of this collection where a Many:1 relation is defined between the members in this collection and the passed in entity, using the FK fields.</summary>
		''' <remarks>"Updating" means updating the foreign key fields of the affected entities in the database. Use this method to change relations on all entities in this collection with the passed in entity. This method executes a direct update extremely efficient routine which doesn't need to fetch the collection first.</remarks>
		''' <param name="entityWithNewValues">Entity instance which holds the values referenced by the affected members in this collection.</param>
		''' <param name="currencyInstance">CurrencyEntity instance used to determine which PurchaseReturnEntity elements to update. CurrencyEntity.CurrencyID is used as a filter value for the field PurchaseReturn.Fk_PurchaseReturn_Currency_CurrencyID.</param>
		''' <returns>Number of affected elements if a transaction is added to this collection.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PurchaseReturnEntity, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim am As DaoClasses.PurchaseReturnDAO = DAOFactory.CreatePurchaseReturnDAO()

			' This does not use the members of this collection. entityWithNewValues supplies the
			' values, the three instances are handed to the DAO in currency, vendor, warehouse
			' order, and the work runs under MyBase.Transaction. Loaded entities are not
			' refreshed.
			Return am.UpdateMulti(entityWithNewValues, MyBase.Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function

#Region "Methods in which relations specified in IncludeFieldsList in relations are resolved. "
		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related to the passed in InventoryItemEntity instance via the intermediate (N:M) relation of PurchaseReturnDetailEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance used in the N:M assocation with PurchaseReturnDetailEntity</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(ByVal inventoryItemInstance As IEntity) As Boolean
			' Uses the collection's own limit and sort, with page number and page size of 0 and 0,
			' and no prefetch path.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related to the passed in InventoryItemEntity instance via the intermediate (N:M) relation of PurchaseReturnDetailEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance used in the N:M assocation with PurchaseReturnDetailEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards to the paging overload with paging values of 0 and 0.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related to the passed in InventoryItemEntity instance via the intermediate (N:M) relation of PurchaseReturnDetailEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance used in the N:M assocation with PurchaseReturnDetailEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike GetMultiManyToOne, there is no fallback to GetMulti here: a Nothing
			' inventoryItemInstance is passed to the DAO as it is. The clear happens first, so
			' results replace the current contents unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim am As DaoClasses.PurchaseReturnDAO = DAOFactory.CreatePurchaseReturnDAO()

			' The DAO resolves the many-to-many link through PurchaseReturnDetail and loads into
			' Me under the collection's Transaction.
			Return am.GetMultiUsingInventoryItemCollectionViaPurchaseReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related to the passed in InventoryItemEntity instance via the intermediate (N:M) relation of PurchaseReturnDetailEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance used in the N:M assocation with PurchaseReturnDetailEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use: overrules the m_prefetchPathToUse of this entity collection</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The fourth argument is an IPrefetchPath, so this resolves to the prefetch overload
			' below rather than the paging one. This variant never pages.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this PurchaseReturnCollection all PurchaseReturnEntity objects which are related to the passed in InventoryItemEntity instance via the intermediate (N:M) relation of PurchaseReturnDetailEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance used in the N:M assocation with PurchaseReturnDetailEntity</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use: overrules the m_prefetchPathToUse of this entity collection</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear comes before the DAO call, so a failed fetch leaves a cleared collection
			' empty. With SuppressClearInGetMulti set, the existing entities remain.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim am As DaoClasses.PurchaseReturnDAO = DAOFactory.CreatePurchaseReturnDAO()

			' prefetchPathToUse is handed to the DAO for this call only. Related entities named in
			' it are loaded along with the returns, under the same Transaction.
			Return am.GetMultiUsingInventoryItemCollectionViaPurchaseReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function

#End Region

#Region "Custom Find Functions"

#Region "Custom Find Functions NON-TResultset"
		''' <summary> Custom DataTable function. Retrieves a series of entities from the persistent storage, using the passed in filter and related to the current PurchaseReturn entity. </summary>
		''' <param name="selectFilter">Predicate expression for use in the WHERE clause.</param>
		''' <param name="maxNumberOfItemsToReturn">integer value to limit the number of rows to Return. Use 0 to get all rows in one page.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort sequence of the rows to return.</param>
		''' <returns>The requested data as a DataTable object.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' This is a Shared method, so there is no collection instance and no Transaction. The
			' query runs outside any transaction a collection has joined.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Custom DataTable function. Retrieves a series of entities from the persistent storage, using the passed in filter and related to the current PurchaseReturn entity. </summary>
		''' <param name="selectFilter">Predicate expression for use in the WHERE clause.</param>
		''' <param name="maxNumberOfItemsToReturn">integer value to limit the number of rows to Return. Use 0 to get all rows in one page.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort sequence of the rows to return.</param>
		''' <param name="relations">RelationCollection with the necessary relationship information so that the selectFilter can be used.</param>
		''' <returns>The requested data as a DataTable object.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' relations lets selectFilter refer to fields of related entities, such as vendor or
			' warehouse. Paging values of 0 and 0 are forwarded unchanged.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary> Custom DataTable function. Retrieves a series of entities from the persistent storage, using the passed in filter and related to the current PurchaseReturn entity. </summary>
		''' <param name="selectFilter">Predicate expression for use in the WHERE clause.</param>
		''' <param name="maxNumberOfItemsToReturn">integer value to limit the number of rows to Return. Use 0 to get all rows in one page.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort sequence of the rows to return.</param>
		''' <param name="relations">RelationCollection with the necessary relationship information so that the selectFilter can be used.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>The requested data as a DataTable object.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim aDao As DaoClasses.PurchaseReturnDAO = DAOFactory.CreatePurchaseReturnDAO()

			' The DAO takes the limit and sort before the filter, which is the reverse of this
			' method's parameter order. Keep the mapping in step if either signature changes.
			Return aDao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "Custom Find Functions TResultset"

#End Region

#End Region

		''' <summary>
		''' Applies an aggregate function to the resultset defined by the passed in selectFilter
		''' </summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="aggregateToApply">The aggregate function to apply</param>
		''' <returns>the end result of the aggregate function applied on the resultset given the information supplied. This value will be in .NET native type format, meaning if the database column is of type integer, the returned value will be Int32.</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseReturnFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Passes no expression, filter, relations or grouping, so the aggregate runs over
			' unfiltered PurchaseReturn rows under the collection's Transaction.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>
		''' Applies an aggregate function to the resultset defined by the passed in selectFilter
		''' </summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">The expression to apply as the aggregate</param>
		''' <param name="aggregateToApply">The aggregate function to apply</param>
		''' <returns>the end result of the aggregate function applied on the resultset given the information supplied. This value will be in .NET native type format, meaning if the database column is of type integer, the returned value will be Int32.</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>
		''' Applies an aggregate function to the resultset defined by the passed in selectFilter
		''' </summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">The expression to apply as the aggregate</param>
		''' <param name="aggregateToApply">The aggregate function to apply</param>
		''' <param name="Filter">The filter predicate used</param>
		''' <returns>the end result of the aggregate function applied on the resultset given the information supplied. This value will be in .NET native type format, meaning if the database column is of type integer, the returned value will be Int32.</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''' <summary>
		''' Applies an aggregate function to the resultset defined by the passed in selectFilter
		''' </summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">The expression to apply as the aggregate</param>
		''' <param name="aggregateToApply">The aggregate function to apply</param>
		''' <param name="Filter">The filter predicate used</param>
		''' <param name="groupByClause">The optional group by fields, available for aggregates which execute GROUP BY statements (returning multiple scalar values).</param>
		''' <returns>the end result of the aggregate function applied on the resultset given the information supplied. This value will be in .NET native type format, meaning if the database column is of type integer, the returned value will be Int32.</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are left Nothing here. Use the overload that takes relations when Filter
			' or groupByClause refers to related entities.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Applies an aggregate function to the resultset defined by the passed in selectFilter
		''' </summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">The expression to apply as the aggregate</param>
		''' <param name="aggregateToApply">The aggregate function to apply</param>
		''' <param name="Filter">The filter predicate used</param>
		''' <param name="relations">RelationCollection with the necessary relationship information so that the filter can be used.</param>
		''' <param name="groupByClause">The optional group by fields, available for aggregates which execute GROUP BY statements (returning multiple scalar values).</param>
		''' <returns>the end result of the aggregate function applied on the resultset given the information supplied. This value will be in .NET native type format, meaning if the database column is of type integer, the returned value will be Int32.</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As PurchaseReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim fieldsToReturn As EntityFields
			Dim aDao As DaoClasses.PurchaseReturnDAO

			' This is a one-field projection: only this column, with its expression and aggregate,
			' is selected.
			fieldsToReturn = New EntityFields(1)
			fieldsToReturn(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression is used when the field has none or when the caller supplies
			' one. Passing Nothing keeps any expression the field already carries.
			If fieldsToReturn(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fieldsToReturn(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate is merged the same way. If the field came with Sum, a call with None
			' still sums and a call with Count counts. If the field came with None, the caller's
			' value is always used.
			If fieldsToReturn(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fieldsToReturn(0).AggregateFunctionToApply = aggregateToApply
			End If

			aDao = DAOFactory.CreatePurchaseReturnDAO()
			' Runs under the collection's Transaction. With a groupByClause the result may hold
			' several values rather than one.
			Return aDao.GetScalar(fieldsToReturn, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary> CreateDAOInstance() override for the PurchaseReturnCollection object, since it's a typed collection. See base class for more information.</summary>
		''' <returns>DAO object of type DaoClasses.PurchaseReturnDAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Returning a PurchaseReturnDAO here keeps the base class's own database work on the
			' same entity as the methods above.
			Return DAOFactory.CreatePurchaseReturnDAO()
		End Function

		''' <summary> Creates a new transaction object. </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Returns a new Transaction object on every call, with the requested isolation level
			' and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
