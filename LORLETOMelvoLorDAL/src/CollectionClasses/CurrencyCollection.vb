Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing 'Currency'.</summary>
	<Serializable()> _
	Partial Public Class CurrencyCollection
		Inherits EntityCollectionBase(Of CurrencyEntity)

#Region "Class Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			' Every GetMulti method hands MyBase.EntityFactoryToUse to the DAO, so entities
			' fetched into this collection are built by this factory.
			MyBase.New(New CurrencyEntityFactory())
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(ByVal initialContents As IList(Of CurrencyEntity))
			' VB requires MyBase.New to run first, so the factory is in place before the initial
			' entities are added.
			MyBase.New(New CurrencyEntityFactory())
			' The given entities are added after construction. A later GetMulti call removes them
			' unless SuppressClearInGetMulti is set.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The factory given here is the one every relation fetch passes to the DAO, so it
			' decides which entity objects those fetches create.
			MyBase.New(entityFactoryToUse)
		End Sub
		
		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The class is marked Serializable and its base deserializes from SerializationInfo.
			' The formatter looks for this exact signature to rebuild the collection, and without
			' it deserialization of this type fails.
			MyBase.New(info, context)
		End Sub
#End Region
		
#Region "Relations to other collections"
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity) As Boolean
			' The limit and sort are read from the collection's MaxNumberOfItemsToReturn and
			' SortClauses when this is called, so changing those properties first changes what
			' this fetches. Page number and page size are both passed as zero, so this asks for no
			' particular page.
			Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Keeps the caller's limit and sort but passes zero for both page number and page
			' size, so no page is requested.
			Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing runs before the query, so if the DAO call returns False or throws, the
			' entities held before this call are already gone. With SuppressClearInGetMulti set,
			' the clear is skipped and the fetch writes into this collection alongside what it
			' already holds.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' The DAO is obtained on each call and held only in this local, so the collection
			' keeps no reference to it between fetches.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Passes the collection's own Transaction, so the read takes part in whatever
			' transaction the collection is enrolled in. Rows are loaded into Me through
			' EntityFactoryToUse. accountInstance reaches the DAO as given, with no type or
			' Nothing test here.
			Return dao.GetMultiUsingAccountCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Routes through the Overridable prefetch overload, so a subclass override of that
			' overload also changes this call. The one- and three-argument overloads go to the
			' non-overridable paging overload instead, and they bypass such an override.
			Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The previous contents are dropped before the fetch starts unless
			' SuppressClearInGetMulti is set. A failed fetch therefore leaves the collection empty
			' rather than as it was.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This variant takes a prefetch path but no page number or size, and the paging
			' variant takes no prefetch path, so one call through this class cannot both page and
			' prefetch.
			Return dao.GetMultiUsingAccountCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort, with zero page number and page size,
			' through the paging overload rather than the prefetch overload.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept. Page number and page size are fixed at zero.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' If this clear runs and the DAO call then fails, the earlier contents are lost.
			' SuppressClearInGetMulti skips the clear so results are written in next to what is
			' already held.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Runs inside the collection's Transaction, if any, and fills Me using
			' EntityFactoryToUse. accountInstance is forwarded with no check here.
			Return dao.GetMultiUsingAccountCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Goes through the Overridable prefetch overload, so a subclass override applies here
			' but not to the overloads without a prefetch path.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The same clear rule applies: contents are removed before the fetch unless
			' SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' No paging arguments exist on this path, so a prefetch path and a page cannot be
			' requested together.
			Return dao.GetMultiUsingAccountCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaVendor(ByVal accountInstance As IEntity) As Boolean
			' The current MaxNumberOfItemsToReturn and SortClauses are read on each call, and the
			' page number and size are zero.
			Return GetMultiManyToManyUsingAccountCollectionViaVendor(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaVendor(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards the given limit and sort with a zero page number and page size.
			Return GetMultiManyToManyUsingAccountCollectionViaVendor(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaVendor(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes before the DAO call, so a failed fetch leaves the collection emptied
			' unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The collection's Transaction and EntityFactoryToUse are passed on every call.
			' accountInstance is not checked here.
			Return dao.GetMultiUsingAccountCollectionViaVendor(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaVendor(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Calls the Overridable prefetch overload, so a subclass override of it changes this
			' call as well.
			Return GetMultiManyToManyUsingAccountCollectionViaVendor(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaVendor(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Contents are removed before querying unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path is passed without paging values, so only the limit and sort shape
			' the result here.
			Return dao.GetMultiUsingAccountCollectionViaVendor(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' accountChequeInstance is forwarded as given. The collection's current limit and sort
			' are used, with zero page number and size.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Keeps the given limit and sort. Page number and page size are zero.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared before the fetch, so an error in the DAO call leaves no earlier entities
			' behind unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Uses the collection's Transaction and EntityFactoryToUse, like every other fetch in
			' this class.
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Reaches the Overridable prefetch overload, so an override of that overload also
			' applies here.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear runs before the query unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This prefetch variant takes no page number or size.
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity) As Boolean
			' Defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses at call
			' time, and no page is requested.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The given limit and sort pass through with a zero page number and page size.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Earlier contents are dropped before the DAO call, and a failing fetch does not bring
			' them back.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Runs in the collection's Transaction and builds entities with EntityFactoryToUse.
			' accountChequeInstance is not checked here.
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Goes through the Overridable prefetch overload rather than the paging overload.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear is skipped only when SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This path allows prefetching but not paging.
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort with zero page number and size.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with both paging values at zero.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the query, so a failed fetch leaves the collection emptied
			' unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The collection's Transaction and EntityFactoryToUse go to the DAO with the instance
			' unchanged.
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Calls the Overridable prefetch overload, so a subclass override of it applies to
			' this call too.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Contents are removed first unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' A prefetch path with no page number or size.
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' Reads MaxNumberOfItemsToReturn and SortClauses when called and requests no page.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards the given limit and sort with zero paging values.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing first means a failed DAO call leaves the collection without its earlier
			' entities unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The fetch joins the collection's Transaction and creates entities through
			' EntityFactoryToUse.
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Goes through the Overridable prefetch overload, so an override there changes this
			' call.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="accountChequeInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Contents are dropped before the fetch unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Prefetching is available here, but no paging values are passed.
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity) As Boolean
			' bankInstance is forwarded as given. The collection's current limit and sort are
			' used, with zero page number and size.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The given limit and sort are kept. Page number and page size are zero.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared before the query, so an error in the DAO call leaves the collection emptied
			' unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Uses the collection's Transaction and EntityFactoryToUse. bankInstance is not
			' checked here.
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Calls the Overridable prefetch overload, so a subclass override of it applies here
			' as well.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="prefetchPathToUse">PrefetchPath object below which paths are defined to prefetch related entities</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear runs first unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This path takes a prefetch path but no page number or size.
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			' Reads the collection's MaxNumberOfItemsToReturn and SortClauses at call time and
			' requests no page.
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards the given limit and sort with a zero page number and page size.
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Continues to fetch sub-entities in a many:m relation with the specified type of collection. Deletes previously fetched related entities and replaces them with the newly fetched ones.</summary>
		''' <param name="bankInstance">Entity instance to use in the relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items that should be returned for this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval, can be Nothing.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Earlier contents are gone once this clear runs, even if the fetch that follows
			' fails, unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Runs in the collection's Transaction and fills Me using EntityFactoryToUse, with
			' bankInstance passed as given.
			Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

#End Region
		
	End Class
End Namespace
