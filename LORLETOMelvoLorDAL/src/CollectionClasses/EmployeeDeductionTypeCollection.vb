Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
	''' <summary> Collection class for storing and retrieving <see cref="EmployeeDeductionTypeEntity"/> objects. </summary>
	<Serializable()> _
	Public Class EmployeeDeductionTypeCollection
			Inherits EntityCollectionBase(Of EmployeeDeductionTypeEntity)

		#Region "Class Member Declarations"
		#End Region

		''' <summary> CTor.</summary>
		Public Sub New()
			' The default factory makes every entity this collection builds during a fetch an
			' EmployeeDeductionTypeEntity.
			MyBase.New(New EmployeeDeductionTypeEntityFactory())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="initialContents">The initial elements for the collection</param>
		Public Sub New(initialContents As IList(Of EmployeeDeductionTypeEntity))
			' The base constructor sets the factory before AddRange runs, so the factory is
			' already in place while the initial contents are added.
			MyBase.New(New EmployeeDeductionTypeEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">Factory to use</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' A caller-supplied factory decides which entity instances fetches create. Every DAO
			' call here receives it through EntityFactoryToUse.
			MyBase.New(entityFactoryToUse)
		End Sub

		
		''' <summary>CTor. Used for deserialization purposes</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' This constructor is needed because the class is marked Serializable. It hands info
			' and context to the base so the base can restore state.
			MyBase.New(info, context)
		End Sub


		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity.</summary>
		''' <remarks>Uses the default relation between the two entities.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity) As Boolean

			' The collection's current MaxNumberOfItemsToReturn and SortClauses are used, so
			' settings made on the collection beforehand apply. No filter is passed, and page
			' number and size are 0.
			Return Me.GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Performs a GetMulti Query, retrieving all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity, using a filter on the target EmployeeDeductionTypeEntity objects.</summary>
		''' <remarks>Uses the default relation between the two entities.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="Filter">A predicate expression to filter the target EmployeeDeductionTypeEntity objects on. If null, no filter is used.</param>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to be updated.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, Filter As IPredicateExpression) As Boolean

			' The defaults are the same as the overload above, with the caller's filter added.
			Return Me.GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary> Performs a GetMulti Query, retrieving all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity, using a filter on the target EmployeeDeductionTypeEntity objects.</summary>
		''' <remarks>Uses the default relation between the two entities.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="Filter">A predicate expression to filter the target EmployeeDeductionTypeEntity objects on. If null, no filter is used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to be updated.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean

			' Forwards with 0 for page number and size, the same values every shorter overload
			' uses.
			Return Me.GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary> Performs a GetMulti Query, retrieving all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity, using a filter on the target EmployeeDeductionTypeEntity objects.</summary>
		''' <remarks>Uses the default relation between the two entities.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="Filter">A predicate expression to filter the target EmployeeDeductionTypeEntity objects on. If null, no filter is used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to be updated.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of items per page to load</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim validParams As Boolean = False
			' There is only one owner instance to check, so validParams becomes True exactly when
			' accountInstance is not Nothing.
			validParams = validParams Or (Not accountInstance Is Nothing)
			' With no account, the call becomes a plain GetMulti with the same filter, limit, sort
			' and paging and no relations, so it returns every matching row instead of none. The
			' clearing step below is not reached on this path, so whether the collection is
			' emptied depends on GetMulti itself.
			If Not validParams Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' Unless SuppressClearInGetMulti is set, the existing contents are dropped first so
			' the collection holds only this query's rows. When it is set, fetched entities are
			' added to what is already here. This must come before the DAO call, because the DAO
			' fills Me.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' A new DAO is obtained on every call; the collection keeps no DAO field between
			' calls.
			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			' The DAO fills this collection in place, builds entities with EntityFactoryToUse and
			' runs inside the collection's current Transaction. Its Boolean result is passed
			' straight back.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity.</summary>
		''' <remarks>Uses the default relation between the two entities.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to be deleted.</param>
		''' <returns>The amount of EmployeeDeductionTypeEntity objects deleted</returns>
		Public Function DeleteMultiManyToOne(accountInstance As IEntity) As Integer
			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO

			' This runs a set-based delete in the database for every row tied to the account.
			' Entities already in this collection are not removed or marked, so the collection can
			' still hold rows that no longer exist. When a Transaction is set on the collection,
			' the delete runs inside it.
			Return dao.DeleteMulti(MyBase.Transaction, accountInstance)
		End Function

		''' <summary>Updates in the database all EmployeeDeductionTypeEntity objects which are related via a relation of type 'M:1' with the passed in AccountEntity.</summary>
		''' <remarks>Uses the default relation between the two entities.
		''' Affected fields in entitiesToUpdate by values in fieldValuesToUpdateWith parameter, other fields are left untouched.</remarks>
		''' <remarks>Exists only for convenience.</remarks>
		''' <param name="entityWithNewValues">EmployeeDeductionTypeEntity instance holding the new values for updating the database and for identifying which fields were changed to update</param>
		''' <param name="accountInstance">AccountEntity which should be used as filter for the EmployeeDeductionTypeEntity objects to be updated.</param>
		''' <returns>The amount of EmployeeDeductionTypeEntity objects updated</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As EmployeeDeductionTypeEntity, accountInstance As IEntity) As Integer
			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO

			' Only the fields changed on entityWithNewValues are written, and they are written to
			' every row tied to the account. The in-memory entities here are not refreshed, so
			' they show the old values until they are fetched again. When a Transaction is set,
			' the update runs inside it.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, accountInstance)
		End Function

		#Region "M2M Related Entity methods - EmployeeDeduction"

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a CurrencyEntity</summary>
		''' <param name="currencyInstance">Currency instance</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in CurrencyEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards.</remarks>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity) As Boolean
			' The limit and sort order come from the collection's own properties, with 0 for page
			' number and size.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a CurrencyEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="currencyInstance">Currency instance</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in CurrencyEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order are used, with 0 for page number and size.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a CurrencyEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="currencyInstance">Currency instance</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of items per page to load</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in CurrencyEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Clearing comes before the fetch because the DAO adds to Me; without it, old rows
			' would mix with the currency's rows. currencyInstance goes to the DAO as given, with
			' no fallback to an unfiltered GetMulti.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a CurrencyEntity</summary>
		''' <param name="currencyInstance">Currency instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in CurrencyEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards.</remarks>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort order come from the collection's properties. The prefetch
			' overloads have no paging parameters.
			Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a CurrencyEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="currencyInstance">Currency instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in CurrencyEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch variant takes no page number or size. It calls a different DAO
			' overload, which also loads the related entities named by prefetchPathToUse into the
			' fetched entities.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a EmployeeEntity</summary>
		''' <param name="employeeInstance">Employee instance</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in EmployeeEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards.</remarks>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance As IEntity) As Boolean
			' The defaults match the currency overload: the collection's limit and sort order, and
			' 0 for paging.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a EmployeeEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="employeeInstance">Employee instance</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in EmployeeEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order are used, with 0 for page number and size.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a EmployeeEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="employeeInstance">Employee instance</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of items per page to load</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in EmployeeEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' The same clearing rule applies as in the currency overloads. employeeInstance goes
			' to the DAO as given, with no fallback to an unfiltered GetMulti.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a EmployeeEntity</summary>
		''' <param name="employeeInstance">Employee instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in EmployeeEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards.</remarks>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort order come from the collection's properties, and the prefetch
			' path is passed through unchanged.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this EmployeeDeductionTypeCollection all EmployeeDeductionTypeEntity objects which are related via EmployeeDeductionEntity with a EmployeeEntity</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="employeeInstance">Employee instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks><i>Exists only for convenience.</i>
		''' <br/>Retrieves only the EmployeeDeductionTypeEntity objects which have EmployeeDeductionEntity objects to the passed-in EmployeeEntity, and which satisfy the passed-in filter.
		''' If no filter is present, it will be unset in the EntityCollection afterwards. Limitations supported are paging on constructed query and on final resultset, if supported by database.
		''' If paging is used in the query itself, only a specific page of the query result is returned and the resultset param won't exceed maxNumberOfItemsToReturn when returned. </remarks>
		''' <remarks>Under some conditions this can lead to a Cartesian product (see Prefetch Path 'How-To's)</remarks>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing must come before the DAO call, because the DAO adds the fetched entities
			' and their prefetched related entities to Me.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function

		#End Region


		''' <summary> Retrieves all Entities of this type completely unprotected from the persistent storage into a DataTable </summary>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable

			' Because this method is Shared, it and the other GetMultiAsDataTable overloads run
			' outside any collection Transaction. Passing Nothing for relations means no joins, so
			' the filter can only use this entity's own fields. The 0 for page number and size
			' matches the other short overloads.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Retrieves all Entities of this type completely unprotected from the persistent storage into a DataTable, with a join specification to pass along. This allows for filtering on specifications using the related entities.
		''' </summary>
		''' <param name="selectFilter">The select filter to apply when retrieving the resultset into a datatable</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If not specified, no sorting is applied.</param>
		''' <param name="relations">IRelationCollection with required relationship Specifications for the query to execute.</param>
		''' <returns></returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable

			' The caller's relations are passed on so the filter can refer to joined entities,
			' with 0 for page number and size.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary> Retrieves all Entities of this type completely unprotected from the persistent storage into a DataTable</summary>
		''' <param name="selectFilter">The selectfilter to apply for this Get Multi</param>
		''' <param name="maxNumberOfItemsToReturn">The desired max number of items to return</param>
		''' <param name="sortClauses">The sortclauses, if any, to sort by</param>
		''' <param name="relations">IRelationCollection with required relationship Specifications for the query to execute.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page</param>
		''' <returns>a datatable filled with the requested resultset</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO
			' The DAO takes its arguments in a different order from this method: limit, sort,
			' filter, relations, then paging. No Transaction is passed, because a Shared method
			' has no collection instance to take one from.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Gets a scalar value, calculated with the aggregate specified using the field specified</summary>
		''' <param name="fieldIndex">Field to apply aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <returns>the calculated value</returns>
		Public Function GetScalar(fieldIndex As EmployeeDeductionTypeFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate covers
			' every row and the field keeps its own expression, if it has one.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Gets a scalar value, calculated with the aggregate specified using the expression specified. Expression will be applied to the field specified. Useful with e.g. Distinct</summary>
		''' <param name="fieldIndex">Field to apply aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="expressionToExecute"></param>
		''' <returns>the calculated value</returns>
		Public Function GetScalar(fieldIndex As EmployeeDeductionTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			' A non-Nothing expression here replaces any expression the field carries. The
			' aggregate still follows the rule in the full overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Gets a scalar value, calculated with the aggregate specified using the field specified. Only entities which match the filter will be taken into account</summary>
		''' <param name="fieldIndex">Field to apply aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="Filter">Filter to filter on.</param>
		''' <returns>the calculated value</returns>
		Public Function GetScalar(fieldIndex As EmployeeDeductionTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			' The filter is forwarded with no relations or grouping, so it can only use this
			' entity's own fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary> Gets a scalar value, calculated with the aggregate specified using the field specified. Only entities which match the filter will be taken into account</summary>
		''' <param name="fieldIndex">Field to apply aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to apply</param>
		''' <param name="Filter">Filter to filter on.</param>
		''' <param name="groupByClause">GROUP BY clause</param>
		''' <returns>the calculated value</returns>
		Public Function GetScalar(fieldIndex As EmployeeDeductionTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' The full overload takes relations before groupByClause, so Nothing fills the
			' relations slot here and the group-by goes last.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate specified using the field specified. Only entities which match the filter will be taken into account</summary>
		''' <param name="fieldIndex">Field to apply aggregate on</param>
		''' <param name="aggregateToApply">Aggregate to use</param>
		''' <param name="Filter">Filter to apply</param>
		''' <param name="groupByClause">GROUP BY clause</param>
		''' <param name="relations">Relations to join</param>
		''' <returns>the scalar value</returns>
		Public Overridable Function GetScalar(fieldIndex As EmployeeDeductionTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' The scalar query selects exactly one column, so the field list has size 1 and only
			' index 0 is filled and configured.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' Keep the field's own expression only when it has one and the caller passed none.
			' Otherwise the passed expression replaces it. When both are Nothing, the assignment
			' leaves the field with no expression, so none is added to the query.
			If fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule: a caller value other than None always wins, and
			' None is only set when the field already had None. For example, a field default of
			' Count with a caller value of None keeps Count, while a field default of None with a
			' caller value of Sum gets Sum.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As EmployeeDeductionTypeDAO = DAOFactory.CreateEmployeeDeductionTypeDAO()
			' The aggregate query runs in the collection's Transaction when one is set. The DAO's
			' result comes back as Object, so callers have to convert it.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		#Region "Custom Collection Code"

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base class code gets its DAO through this override, so it always works against the
			' EmployeeDeductionType DAO.
			Return DAOFactory.CreateEmployeeDeductionTypeDAO()
		End Function

		''' <summary> Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation"></param>
		''' <param name="name"></param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' Transactions created by the base class get the requested isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function


		#End Region


	End Class
End Namespace
