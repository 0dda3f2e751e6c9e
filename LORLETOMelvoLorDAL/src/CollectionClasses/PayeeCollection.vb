Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of PayeeEntity objects. The exposed methods with which you retrieve entities create fully-formed
	''' collections, that is, the entities added to the collection are also fully initialized. When using the Add() method, an empty, non-initialized entity
	''' is added to the collection. </summary>
	<Serializable()> _
	Public Class PayeeCollection
		Inherits EntityCollectionBase(Of PayeeEntity)
		''' <summary>CTor. Uses a factory of the type specific for this collection, PayeeEntityFactory</summary>
		Public Sub New()
			' The factory is fixed to PayeeEntityFactory. Use the factory constructor to build
			' entities of another type.
			MyBase.New(new PayeeEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of the collection.</param>
		Public Sub New(ByVal initialContents As IList(Of PayeeEntity))
			' The base constructor runs first, so the factory is in place before AddRange adds the
			' initial entities.
			MyBase.New(New PayeeEntityFactory())
			' The given entities are added as they are, with no database fetch; they keep whatever
			' state they already have.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The factory passed here replaces PayeeEntityFactory for this collection. Fetch
			' methods hand EntityFactoryToUse to the DAO.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>c'tor for deserialization</summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">serialization context</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Needed for deserialization of this Serializable type; the base class restores the
			' contents from info.
			MyBase.New(info, context)
		End Sub

#Region "M:N related methods"

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, and passes 0 and
			' 0 for page number and size. These are the same values the data-table overloads
			' document as covering the whole result set.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			' Only the paging is defaulted here. Limit and sort come from the caller and override
			' the collection's properties for this fetch alone; the properties themselves are not
			' changed.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' When SuppressClearInGetMulti is set, the fetched payees are added to whatever the
			' collection already holds. Two calls in a row can then leave the same payee in the
			' collection twice. When it is not set, earlier contents are dropped before the query
			' runs.
			If Not SuppressClearInGetMulti Then
				' Clearing happens before the DAO call. If the fetch then fails, the collection is
				' left empty rather than holding its previous contents.
				Me.Clear()
			End If
			' A fresh DAO comes from the factory on each call. No DAO state is carried between
			' fetches.
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The collection passes itself as the target, so the DAO fills it in place. The
			' Boolean result is the only success signal the caller gets. The pageNumber and
			' pageSize values passed on are unchanged. The short overloads send 0 and 0 for them.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads have no paging parameters, so a prefetch fetch always covers
			' all matching payees up to the item limit.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' The same clear-or-append rule applies as in the paged overload.
			' SuppressClearInGetMulti decides it for prefetch fetches too.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The prefetch path travels with the main query, so related entities are loaded into
			' these payees in the same DAO call.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity) As Boolean
			' Withdrawal and miscellaneous payment are separate link tables. A cheque linked only
			' through withdrawals yields nothing here.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' Passes the cheque instance as the filter for payees reached through miscellaneous
			' payments. A DAO failure comes back as False, after any clearing above has already
			' happened.
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="accountChequeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The prefetch variant differs from the paged one only in the path argument, with no
			' page values.
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity) As Boolean
			' Bank account payees reached through miscellaneous payments. The withdrawal route has
			' its own method further down, and the two sets are fetched independently.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The bank account instance is only the filter. The collection receives payees, never
			' bank accounts.
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The Transaction is passed so this fetch sees uncommitted rows written in the same
			' transaction.
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity) As Boolean
			' Bank account through withdrawal. The defaults come from the collection properties,
			' as in the other short overloads.
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' Same argument order as every other many-to-many DAO call: transaction, target,
			' limit, sort, factory, filter instance, then paging.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="bankAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The prefetch path is applied to the payees after the withdrawal filter selects them.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As IEntity) As Boolean
			' Cash accounts reach payees only through miscellaneous payments here; the withdrawal
			' route is separate.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' EntityFactoryToUse is handed to the DAO so the rows are built by the same factory
			' the collection was constructed with.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' Same clear-before-fetch order as the paged variant. A failed prefetch fetch leaves
			' the collection cleared too, unless clearing is suppressed.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As IEntity) As Boolean
			' Cash account through withdrawal. This is the last account-type route.
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The result is only as complete as the page requested. With a non-zero page size,
			' later pages need further calls with higher page numbers.
			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="cashAccountInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The transaction, the factory and the prefetch path are all passed in one call, so
			' there is no separate round for the related data from this method.
			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="currencyInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As IEntity) As Boolean
			' Only the miscellaneous payment route exists for currency in this collection; there
			' is no currency-through-withdrawal method.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="currencyInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="currencyInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The currency instance filters the payees linked through miscellaneous payments to
			' that currency.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="currencyInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="currencyInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The prefetch fetch for currency follows the same rules as the other prefetch
			' overloads.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance As IEntity) As Boolean
			' Payment type is linked through withdrawals here and through miscellaneous payments
			' in the next group.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The paged fetch is filtered by payment type through withdrawals.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The prefetch fetch is filtered by payment type through withdrawals.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance As IEntity) As Boolean
			' Payment type through miscellaneous payments. Results may overlap with the withdrawal
			' route when both link the same payee.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The paged fetch is filtered by payment type through miscellaneous payments.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the multi entity collection object of the m:n relationship with the passed in object. It will fetch the data from the database prior to adding it to this collection.</summary>
		''' <param name="paymentTypeInstance">Instance required for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns> 
		Public Overridable Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' This is the last many-to-many prefetch overload. All of them share the clear,
			' create-DAO, then fetch sequence.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

#End Region


		''' <summary>Gets a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate.</summary>
        ''' <param name="selectFilter">Predicate to filter the entities to load. See Remarks.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects within the given range are returned</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <returns>a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate</returns>
		''' <remarks>Only entity fields are added in the order of the entity fields mapping to the datatable which are of a type which isn't binary and isn't a XML type</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' Passes no relations and page 0 with size 0. Per the parameter docs below, a size of
			' 0 means the whole result set rather than one page.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate.</summary>
        ''' <param name="selectFilter">Predicate to filter the entities to load. See Remarks.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If set to 0, all objects within the given range are returned</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="relations">RelationCollection with the necessary relations to walk</param>
		''' <returns>a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate</returns>
		''' <remarks>Only entity fields are added in the order of the entity fields mapping to the datatable which are of a type which isn't binary and isn't a XML type</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Only the paging is defaulted here. The relations are passed on so a filter can refer
			' to joined tables.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate.</summary>
        ''' <param name="selectFilter">Predicate to filter the entities to load. See Remarks.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.  If set to 0, all objects within the given range are returned</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database.</param>
		''' <param name="relations">RelationCollection with the necessary relations to walk</param>
		''' <param name="pageNumber">The page number to retrieve: when not specified it defaults to 0, meaning across the ENTIRE resultset.</param>
		''' <param name="pageSize">The page size of the page to retrieve: when not specified it defaults to 0, meaning across the ENTIRE resultset.</param>
		''' <returns>a datatable with all collection entities as a projection on the database, the fields as specified in the entity fields mapping. Useful to use in combination with a FieldCompareRangePredicate</returns>
		''' <remarks>Only entity fields are added in the order of the entity fields mapping to the datatable which are of a type which isn't binary and isn't a XML type</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This method is Shared, so it has no access to an instance Transaction and the DAO
			' call is given none. A data table built here runs outside any transaction a
			' collection has open.
			Dim dao As PayeeDAO=DAOFactory.CreatePayeeDAO()
			' The DAO takes the arguments in a different order from this method's parameters: max
			' items and sort first, then the filter. Keep that order when changing the signature,
			' or filter and sort values will be mixed up.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets scalar value which represents an aggregate value directly from the database by applying the aggregatefunction specified onto the field specified. No additional filter is present so all rows are aggregated</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="aggregateToApply">the AggregateFunction to apply </param>
		''' <returns>the aggregate value requested</returns>
		Public Overloads Function GetScalar(fieldIndex As PayeeFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Passes no expression, filter, relations or grouping, so the aggregate covers every
			' payee row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets scalar value which represents an aggregate value directly from the database by applying the aggregatefunction specified onto the field specified. No additional filter is present so all rows are aggregated</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">The expression to execute on the database, mapped on the fieldIndex specified</param>
		''' <param name="aggregateToApply">the AggregateFunction to apply </param>
		''' <returns>the aggregate value requested</returns>
		Public Overloads Function GetScalar(fieldIndex As PayeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			' The expression is given, but there is no filter, relations or grouping.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets scalar value which represents an aggregate value directly from the database by applying the aggregatefunction specified onto the field specified.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">The expression to execute on the database, mapped on the fieldIndex specified</param>
		''' <param name="aggregateToApply">the AggregateFunction to apply </param>
		''' <param name="Filter">Filter to limit the resultset on which the aggregate is applied. Null predicate or no predicate means no filter.</param>
		''' <returns>the aggregate value requested</returns>
		Public Overloads Function GetScalar(fieldIndex As PayeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			' The filter is applied, but no relations are added. The filter may therefore
			' reference only fields the query already reaches.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets scalar value which represents an aggregate value directly from the database by applying the aggregatefunction specified onto the field specified.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">The expression to execute on the database, mapped on the fieldIndex specified</param>
		''' <param name="aggregateToApply">the AggregateFunction to apply </param>
		''' <param name="Filter">Filter to limit the resultset on which the aggregate is applied. Null predicate or no predicate means no filter.</param>
		''' <param name="groupByClause">A GROUP BY clause to group the values. When specified, a resultset will be requested which will contain for each group an aggregate value. Can be useful for example to create sums per status e.g.
		''' If a datareader is to be used Timeout will be ignored</param>
		''' <returns>the aggregate value requested</returns>
		''' <remarks>Only the first column of the groupByClause is used</remarks>
		Public Overloads Function GetScalar(fieldIndex As PayeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations are left as Nothing. Use the six-argument overload when the filter or
			' grouping needs joined tables.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Gets scalar value which represents an aggregate value directly from the database by applying the aggregateFunction specified onto the field or the expression mapped onto the fieldIndex specified, and filtered with the filter specified. It is possible to supply a relations set to join additional tables to the join clauses gathered by the DQE and thus use predicate expressions which reference these additional tables. If the filter doesn't need those additional relationships please use the overloads which don't take this parameter.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <param name="expressionToExecute">The expression to execute on the database, mapped on the fieldIndex specified</param>
		''' <param name="aggregateToApply">the AggregateFunction to apply </param>
		''' <param name="Filter">Filter to limit the resultset on which the aggregate is applied. Null predicate or no predicate means no filter.</param>
		''' <param name="relations">RelationCollection with additional relations to join, necessary for the filter, specified.</param>
		''' <param name="groupByClause">A GROUP BY clause to group the values. When specified, a resultset will be requested which will contain for each group an aggregate value. Can be useful for example to create sums per status e.g.
		''' If a datareader is to be used Timeout will be ignored</param>
		''' <returns>the aggregate value requested</returns>
		''' <remarks>Only the first column of the groupByClause is used</remarks>
		Public Overridable Overloads Function GetScalar(fieldIndex As PayeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' The projection holds exactly one field, so the database returns a single value per
			' group, or a single value overall when no GROUP BY is given. Slot 0 is the only slot
			' that is set.
			Dim fields As EntityFields = new EntityFields(1)
			' A new field is built from the index on every call, so the changes to its expression
			' and aggregate below affect only this query's field object, not other fields of the
			' collection.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' Replace the field's own expression only when it has none or the caller supplies one.
			' Passing Nothing therefore keeps an expression the field already carries. A field
			' with no expression and a Nothing argument simply stays without one.
			If fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule: AggregateFunction.None from the caller keeps
			' whatever aggregate the field already has. For example, a field preset to Sum stays
			' Sum when None is passed. It becomes Count when Count is passed. A field preset to
			' None takes whatever the caller passes, including None.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As PayeeDAO = DAOFactory.CreatePayeeDAO()
			' Unlike the shared data-table overloads, this instance method passes the collection's
			' Transaction. The aggregate therefore reads inside the same transaction as the
			' collection's fetches when one is active.
			return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO, ready to use.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this to obtain a DAO, so its shared code also runs against
			' PayeeDAO.
			Return DAOFactory.CreatePayeeDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Fully initialized Transaction object.</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' Returns the library's Transaction type with the given isolation level and name; the
			' caller owns committing or rolling it back.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
