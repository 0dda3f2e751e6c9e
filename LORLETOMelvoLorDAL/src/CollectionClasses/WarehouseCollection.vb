Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Data
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of WarehouseEntity objects</summary>
	<Serializable()> _
	Public Class WarehouseCollection
		Inherits EntityCollectionBase(Of WarehouseEntity)

		#Region "Class Member Declarations"
		#End Region

		''' <summary>CTor. Initializes a new instance of the <see cref="WarehouseCollection"/> class.</summary>
		Public Sub New()
			' The default factory creates WarehouseEntity instances. Every fetch below builds its
			' entities through EntityFactoryToUse, so this choice fixes the type the collection
			' receives.
			MyBase.New(New WarehouseEntityFactory)
		End Sub

		''' <summary>CTor. Initializes a new instance of the <see cref="WarehouseCollection"/> class.</summary>
		''' <param name="initialContents">The initial contents of the object.</param>
		''' <exception cref="ArgumentNullException">If <paramref name="initialContents"/> is null.</exception>
		Public Sub New(ByVal initialContents As IList(Of WarehouseEntity))
			' The factory is set before AddRange, so the collection is fully configured before the
			' initial entities are added.
			MyBase.New(New WarehouseEntityFactory)
			' The initial entities are added in list order. They are not fetched from or saved to
			' the database here.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="entityFactoryToUse">The factory instance to use.</param>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' The given factory becomes EntityFactoryToUse and is used by every fetch on this
			' instance.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' This constructor is required for deserialization of the Serializable collection. The
			' base class restores the contents from info.
			MyBase.New(info, context)
		End Sub


    #Region "Custom Methods"


		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related  via a relation of type 'm:1' with the passed in AccountEntity</summary>
		Public Function GetMultiManyToOne(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity) As Boolean
			' The collection's current MaxNumberOfItemsToReturn and SortClauses are read at call
			' time. A page number and page size of 0 request no paging.
			Return GetMultiManyToOne(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related  via a relation of type 'm:1' with the passed in AccountEntity. Uses the filter passed in for filtering which entities are going to be retrieved.</summary>
		Public Function GetMultiManyToOne(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' The caller's filter is combined with the collection defaults. It may only reference
			' warehouse fields, since no extra relations are added.
			Return GetMultiManyToOne(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related  via a relation of type 'm:1' with the passed in AccountEntity</summary>
		Public Function GetMultiManyToOne(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' All of the shorter overloads funnel into the overridable nine-argument version, so
			' overriding that one changes all of them.
			Return GetMultiManyToOne(accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		
		''' <summary> Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type 'm:1' with the passed in AccountEntity.</summary>
		''' <remarks>Uses a database specific paging procedure to retrieve the specified page directly.</remarks>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="accountInstance">AccountEntity instance.</param>
		''' <param name="Filter">Extra filter to limit the resultset. Please mind that it is not allowed to have the predicate contain fields of related entities as these cannot be joined into the query.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The join path needs at least one related instance. Any single non-null instance is
			' enough, and the remaining Nothing instances are still forwarded to the DAO.
			Dim canInstanceJoin As Boolean = False
			' A plain Or is used rather than OrElse, so all four checks always run. Only the
			' combined result matters.
			canInstanceJoin = canInstanceJoin Or (Not accountSalesIncomeInstance Is Nothing)
			canInstanceJoin = canInstanceJoin Or (Not accountInstance Is Nothing)
			canInstanceJoin = canInstanceJoin Or (Not accountCostOfSalesInstance Is Nothing)
			canInstanceJoin = canInstanceJoin Or (Not accountInventoryAssetsInstance Is Nothing)
			' With all four instances Nothing, the call falls through to the base GetMulti with
			' the same filter, limit, sort and paging. This method's own Clear below is not
			' reached on that path.
			If Not canInstanceJoin Then
				' not possible, so doing a normal GetMulti
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' When SuppressClearInGetMulti is True, fetched entities are added to what the
			' collection already holds. The clear happens before the fetch, so a fetch that fails
			' leaves the collection empty rather than restoring the old contents.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created for each call, so no state is shared between fetches.
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO
			' The collection passes itself in as the target, and EntityFactoryToUse decides which
			' entity type gets created. The DAO's Boolean result is returned as is.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance, pageNumber, pageSize)
		End Function
		
		''' <summary> Deletes entities made with this collection by directly deleting them on db without involving this collection, using the filter specified.</summary>
		''' <remarks>If an active transaction is available that transaction is used when executing the query.</remarks>
		''' <returns>The amount of deleted elements</returns>
		Public Function DeleteMultiManyToOne(ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity) As Integer
			' This works directly on the database. Entities already held in this collection are
			' neither removed nor updated.
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' There is no all-Nothing check here, unlike the fetch. The four instances go to the
			' DAO exactly as given, inside the active transaction if one exists. The count of
			' deleted rows is returned.
			Return dao.DeleteMulti(Me.Transaction, accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance)
		End Function
		
		''' <summary> Updates entities made with this collection by directly updating them in the persistent storage, without involving this collection, using the filter and updateValues specified.</summary>
		''' <param name="entityWithNewValues">Entity with the new values for the entities to update.</param>
		''' <remarks>If an active transaction is available that transaction is used when executing the query.</remarks>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As WarehouseEntity, ByVal accountSalesIncomeInstance As IEntity, ByVal accountInstance As IEntity, ByVal accountCostOfSalesInstance As IEntity, ByVal accountInventoryAssetsInstance As IEntity) As Integer
			' Like the delete, this bypasses the collection's contents. Entities loaded earlier
			' keep their old values in memory until they are fetched again.
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The field values of entityWithNewValues are written to every matching row. The
			' instances go to the DAO exactly as given, with no null check. The number of rows
			' updated is returned.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountSalesIncomeInstance, accountInstance, accountCostOfSalesInstance, accountInventoryAssetsInstance)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(ByVal cashAccountInstance As IEntity) As Boolean
			' This forwards to the paged overload with page number and page size 0, using the
			' collection's current limit and sort.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' With three arguments, this overload resolves to the paged variant and not the
			' prefetch one, so no prefetch path is applied.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CashAccountEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="cashAccountInstance">CashAccountEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' There is no fallback when cashAccountInstance is Nothing; it goes to the DAO as
			' given. This variant is not Overridable, so subclasses cannot intercept paged fetches
			' through this relation.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' Paging and a prefetch path cannot be combined here. This call takes paging only, and
			' the overload below takes a prefetch path only.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort come from the collection, and the fetch goes through the overridable
			' prefetch variant.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CashAccountEntity</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The same clear rule applies: results are appended only when SuppressClearInGetMulti
			' is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The prefetch path is forwarded with no paging arguments, so this variant always
			' fetches every matching warehouse up to the limit.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(ByVal cashAccountInstance As IEntity) As Boolean
			' Collection defaults are used and the call is unpaged, reaching warehouses through
			' customer sales for the given cash account.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments select the paged variant, so a prefetch path is not available
			' through this path.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CashAccountEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="cashAccountInstance">CashAccountEntity instance.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs before the DAO call. A failed fetch through customer sales leaves the
			' collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is forwarded without a null check. Only the prefetch variant of this
			' relation is Overridable.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CashAccountEntity</summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This fills in the collection's limit and sort, then goes to the overridable prefetch
			' variant.
			Return Me.GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CashAccountEntity</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch variant can be overridden for the customer-sale link to cash
			' accounts.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No paging values are passed, so the whole matching set up to the limit is fetched
			' along with the prefetch path.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity) As Boolean
			' This is an unpaged fetch of warehouses linked to the currency through purchases,
			' using collection defaults.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CurrencyEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The currency instance is not checked for Nothing before the DAO call.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The paged DAO call passes no prefetch path.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort are taken from the collection before the overridable prefetch variant
			' runs.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Existing contents are kept only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch takes a prefetch path and never pages.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity) As Boolean
			' This is an unpaged fetch through asset purchases for the given currency.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This goes to the paged variant with page number and page size 0, with no prefetch
			' path.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CurrencyEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so a failing asset-purchase fetch leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is passed as given; this paged variant cannot be overridden.
			Return dao.GetMultiUsingCurrencyCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used, followed by the overridable prefetch variant.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This override point covers prefetch fetches through asset purchases only.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' Prefetch and paging are exclusive across these overloads; this one never pages.
			Return dao.GetMultiUsingCurrencyCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity) As Boolean
			' This is an unpaged fetch through purchase returns for the given currency.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments resolve to the paged variant.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CurrencyEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' No null check is made on currencyInstance before the fetch.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No prefetch path is passed on the paged route.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This fills in the collection's limit and sort for the prefetch route.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear is skipped only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The prefetch fetch through purchase returns is unpaged.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity) As Boolean
			' This is an unpaged fetch through purchase orders for the given currency.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CurrencyEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs before the DAO call, so a failure leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is forwarded as given, without paging and prefetch combined.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the prefetch route.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CurrencyEntity</summary>
		''' <param name="currencyInstance">CurrencyEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only the prefetch variant through purchase orders is Overridable.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch is never paged.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch of warehouses linked to the customer through customer
			' sales.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments select the paged variant, which has no prefetch path.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' customerInstance is not checked for Nothing here.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The collection passes itself as the target, and its factory creates the entities.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort come from the collection.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Existing entities are kept only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This prefetch fetch through customer sales never pages.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer asset sales for the given customer.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so a failed fetch leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance goes to the DAO as given.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the overridable prefetch route.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the override point for prefetch fetches through customer asset sales.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No paging is applied on this route.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaPos(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch through Pos records for the given customer.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaPos(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaPos(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments resolve to the paged variant.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaPos(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaPos(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' No null check is made before the Pos fetch.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The paged route passes no prefetch path.
			Return dao.GetMultiUsingCustomerCollectionViaPos(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaPos(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This fills in the collection's limit and sort.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaPos(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaPos(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear is skipped only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The Pos prefetch fetch is unpaged.
			Return dao.GetMultiUsingCustomerCollectionViaPos(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer delivery notes.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the delivery-note fetch and is not undone on failure.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is forwarded as given.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDeliveryNote(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the prefetch route.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDeliveryNote(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch variant is Overridable for delivery notes.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch never pages.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDeliveryNote(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer quotations.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments select the paged variant.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' customerInstance is not checked for Nothing.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No prefetch path is used on the paged route.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerQuotation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort come from the collection.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Existing contents are kept only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The quotation prefetch fetch is unpaged.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerQuotation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(ByVal customerInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer returns.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to CustomerEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so a failing fetch leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance goes to the DAO as given.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the overridable prefetch route.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to CustomerEntity</summary>
		''' <param name="customerInstance">CustomerEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReturn(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the override point for prefetch fetches through customer returns.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No paging is applied.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity) As Boolean
			' This is an unpaged fetch of warehouses linked to the employee through customer asset
			' sales.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments resolve to the paged variant.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to EmployeeEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' employeeInstance is not checked for Nothing.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The paged route passes no prefetch path.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This fills in the collection's limit and sort.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear is skipped only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The prefetch fetch never pages.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer sales for the given employee.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to EmployeeEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the fetch and is not undone if the fetch fails.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is forwarded as given.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the prefetch route.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch variant is Overridable for this link.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch is unpaged.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(ByVal employeeInstance As IEntity) As Boolean
			' This is an unpaged fetch through customer quotations for the given employee.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments select the paged variant.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to EmployeeEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' No null check is made on employeeInstance.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No prefetch path is used on the paged route.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerQuotation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort come from the collection.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to EmployeeEntity</summary>
		''' <param name="employeeInstance">EmployeeEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Existing contents are kept only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch never pages.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerQuotation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(ByVal inventoryItemInstance As IEntity) As Boolean
			' This is an unpaged fetch of warehouses holding stock records for the given inventory
			' item.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to InventoryItemEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so a failed stock fetch leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance goes to the DAO as given.
			Return dao.GetMultiUsingInventoryItemCollectionViaInventoryStock(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the overridable prefetch route.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to InventoryItemEntity</summary>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaInventoryStock(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the override point for prefetch fetches through inventory stock.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No paging is applied.
			Return dao.GetMultiUsingInventoryItemCollectionViaInventoryStock(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(ByVal vendorInstance As IEntity) As Boolean
			' This is an unpaged fetch of warehouses linked to the vendor through asset purchases.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments resolve to the paged variant.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to VendorEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' vendorInstance is not checked for Nothing.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The paged route passes no prefetch path.
			Return dao.GetMultiUsingVendorCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This fills in the collection's limit and sort.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear is skipped only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch never pages.
			Return dao.GetMultiUsingVendorCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity) As Boolean
			' This is an unpaged fetch through purchase returns for the given vendor.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to VendorEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the fetch and is not undone on failure.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance is forwarded as given.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the prefetch route.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch variant is Overridable for vendor purchase returns.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch is unpaged.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(ByVal vendorInstance As IEntity) As Boolean
			' This is an unpaged fetch through purchases for the given vendor.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Three arguments select the paged variant.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to VendorEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' No null check is made on vendorInstance.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No prefetch path is used on the paged route.
			Return dao.GetMultiUsingVendorCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort come from the collection.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Existing contents are kept only when SuppressClearInGetMulti is True.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' This fetch never pages.
			Return dao.GetMultiUsingVendorCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity) As Boolean
			' This is an unpaged fetch through purchase orders for the given vendor.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a many-to-many relation to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' This routes to the paged variant with page number and page size 0.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation to VendorEntity</summary>
		''' <remarks>Uses a database specific paging procedure for the SQL server family.</remarks>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so a failing fetch leaves the collection empty.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The instance goes to the DAO as given.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Collection defaults are used on the overridable prefetch route.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this WarehouseCollection all WarehouseEntity objects which are related via a relation of type to VendorEntity</summary>
		''' <param name="vendorInstance">VendorEntity instance.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>Amount of entities retrieved</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the override point for prefetch fetches through vendor purchase orders.
			If (Not Me.SuppressClearInGetMulti) then
				Me.Clear()
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' No paging is applied.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves the data for the specified selectFilter directly as a datatable, with default entity fields as columns</summary>
		''' <param name="selectFilter">An predicate object which filters the rows to view.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <returns>The filled datatable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Relations are Nothing, so the filter may only reference warehouse fields. A page
			' number and page size of 0 return the unpaged result.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Retrieves all the data directly into a DataTable approriately filled, using the specified filtering and sorting parameters
		''' </summary>
		''' <param name="selectFilter">An predicate object which filters the rows to view.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="relations">RelationCollection instance with the relations necessary to execute the query (via joins)</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>
		''' <returns>The datatable with all the retrieved info.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Supplying relations is what allows the filter to reference fields of related
			' entities through joins.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		
		''' <summary>Retrieves all the data directly into a DataTable approriately filled, using the specified filtering parameters and sorting parameters.
		''' Uses a database specific paging procedure to retrieve the specified page only.</summary>
		''' <param name="selectFilter">An predicate object which filters the rows to view.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="relations">RelationCollection instance with the relations necessary to execute the query (via joins)</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, nothing meaning no specific sort order</param>		
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">the size of the page</param>
		''' <returns>The datatable with all the retrieved info.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64,
					ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so no collection instance exists. No Transaction is passed,
			' and the query runs outside any transaction a collection may hold.
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The DAO takes its arguments in a different order from this method: limit, sort,
			' filter, relations, then paging. Keep that order when editing, because filter and
			' relations are both reference types and a swap may still compile.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		
		''' <summary>
		''' Retrieves a scalar value
		''' </summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		Public Function GetScalar(ByVal fieldIndex As WarehouseFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing here. Given the merge
			' rule, the field's built-in expression, if any, is kept and the whole table is
			' aggregated.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>
		''' Retrieves a scalar value.
		''' </summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">Expression to apply in the aggregate.</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		Public Function GetScalar(ByVal fieldIndex As WarehouseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Without a filter or relations, the aggregate covers every warehouse row.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>
		''' Retrieves a scalar value.
		''' </summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">Expression to apply in the aggregate.</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="Filter">Extra filter to limit the resultset. Please mind that it is not allowed to have the predicate contain fields of related entities as these cannot be joined into the query.</param>
		Public Function GetScalar(ByVal fieldIndex As WarehouseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations are passed as Nothing. That is why the filter must not reference fields of
			' related entities: nothing joins those tables in.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>
		''' Retrieves a scalar value.
		''' </summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">Expression to apply in the aggregate.</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="Filter">Extra filter to limit the resultset. Please mind that it is not allowed to have the predicate contain fields of related entities as these cannot be joined into the query.</param>
		''' <param name="groupByClause">Group specification for the aggregate query.</param>
		Public Function GetScalar(ByVal fieldIndex As WarehouseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Only the group-by is added. Relations stay Nothing, so the grouping and filter may
			' use warehouse fields only.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>
		''' Retrieves a scalar value.
		''' </summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">Expression to apply in the aggregate.</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="Filter">Extra filter to limit the resultset. Please mind that it is not allowed to have the predicate contain fields of related entities as these cannot be joined into the query.</param>
		''' <param name="relations">Set of relations to walk to execute this query.</param>
		''' <param name="groupByClause">Group specification for the aggregate query.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As WarehouseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The select list holds exactly one field, so the query yields a single column and
			' only one value is handed back as Object.
			Dim aggregateSelectElements As New EntityFields(1)
			' The field is created fresh from the index on every call, so expressions or
			' aggregates set here never carry over to later calls.
			aggregateSelectElements(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression replaces the field's own expression unless the caller passes
			' Nothing while the field already carries one. In that one case the field keeps its
			' expression. If the field has none, the caller's value is assigned even when that
			' value is Nothing.
			If aggregateSelectElements(0).ExpressionToApply is Nothing OrElse expressionToExecute IsNot Nothing Then
				aggregateSelectElements(0).ExpressionToApply = expressionToExecute
			End If
			' The same merge rule applies to the aggregate. A field that already aggregates with
			' Sum keeps Sum when the caller passes None. If the caller passes Count, the field
			' switches to Count. If the field has None and the caller passes None, None stays and
			' the query is not aggregated.
			if aggregateSelectElements(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None
				aggregateSelectElements(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As WarehouseDAO = DAOFactory.CreateWarehouseDAO()
			' The collection's current Transaction is passed along, so the scalar query runs
			' inside that transaction when one is active. Relations and group-by may be Nothing,
			' as the shorter overloads pass them.
			Return dao.GetScalar(aggregateSelectElements, Me.Transaction, Filter, relations, groupByClause)
		End Function
    #End Region
		
		#Region "Custom Methods SerializationHelper"
			#Region "Default Behavior for DefaultIEntityCollection"
			''' <summary>
			''' The base class calls this whenever it needs a DAO of its own, so the DAO it returns
			''' must be the warehouse DAO.
			''' </summary>
			Protected Overrides Function CreateDAOInstance() as SD.LLBLGen.Pro.ORMSupportClasses.IDao
				return DAOFactory.CreateWarehouseDAO()
			End Function			
			''' <summary>
			''' Each call builds a new Transaction with the requested isolation level and name.
			''' Sharing it across collections is left to the caller.
			''' </summary>
			Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
				return New Transaction(levelOfIsolation, name)
			End Function
			#End Region
		#End Region


	End Class
End Namespace
