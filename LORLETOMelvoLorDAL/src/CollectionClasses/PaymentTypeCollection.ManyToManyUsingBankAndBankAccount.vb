Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)
		
		''' <summary>
		''' Fills this collection with one page of the payment types linked to bankInstance through
		''' miscellaneous revenue. With pageNumber 3 and pageSize 20 the DAO is asked for rows 41 to
		''' 60 of the sorted result. Without sortClauses, which rows land on a page depends on the
		''' order the database returns them in.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Unless SuppressClearInGetMulti is set, the collection is emptied before the query,
			' so afterwards it holds only payment types reached through this bank's miscellaneous
			' revenues. With suppression on, fetched rows are merged into the existing contents
			' instead. The clear runs before the fetch, so a fetch that fails does not bring the
			' previous contents back.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Me.Transaction is handed on, so the fetch takes part in the collection's transaction
			' when one is set. Me is the collection the DAO fills, and EntityFactoryToUse decides
			' which entity class each fetched row becomes. The Boolean result comes straight from
			' the DAO.
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Fetches the payment types linked to bankInstance through miscellaneous revenue and
		''' eager-loads the related entities named by prefetchPathToUse. No overload in this class
		''' combines a prefetch path with paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's own MaxNumberOfItemsToReturn and SortClauses are read here at call
			' time, so set those properties before calling. The call goes through Me into the
			' Overridable four-argument overload, so a subclass override of that overload also
			' changes this path.
			Return Me.GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' This follows the same clear rule as the paged overload. It is the Overridable
			' variant for this relation, so a subclass that hooks it sees both prefetch calls but
			' not the paged one.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' bankInstance is typed IEntity, so the compiler does not check that it is a bank
			' entity; the caller must pass one.
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance As IEntity) As Boolean
			' Passes 0 for both page values, the pair every non-paged overload here supplies. The
			' limit and order come from the collection's MaxNumberOfItemsToReturn and SortClauses.
			Return Me.GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order apply to this call only; the collection's
			' properties are not changed.
			Return Me.GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Clears first unless SuppressClearInGetMulti is set. With suppression on, calling
			' this for pages 1, 2 and 3 in turn accumulates the pages in the collection instead of
			' replacing them.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Page values go to the DAO unchanged; nothing in this method checks that pageNumber
			' or pageSize is positive.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Picks up the collection's MaxNumberOfItemsToReturn and SortClauses at call time,
			' then dispatches through Me, so an override of the four-argument overload applies.
			Return Me.GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Fetches the payment types linked through vendor payment vouchers up to the limit,
			' plus the entities on the prefetch path. The clear rule matches the paged overload.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Unlike the paged call, this DAO method receives the prefetch path and no page
			' values.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity) As Boolean
			' Routes to the paged overload with page values 0 and 0 and the collection's current
			' limit and sort order.
			Return Me.GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Limit and sort order are taken from the arguments, while MaxNumberOfItemsToReturn
			' and SortClauses on the collection stay as they were.
			Return Me.GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Emptied before the query unless SuppressClearInGetMulti is set, so results from an
			' earlier fetch for another bank do not linger.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates with the collection's current limit and sort clauses, and an override of
			' the four-argument overload intercepts the call.
			Return Me.GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankInstance">bankInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Clears first unless suppression is set. This Overridable variant is the hook for
			' subclasses that change prefetch fetches of payment types reached through customer
			' receipt vouchers.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity) As Boolean
			' The one-argument form relies entirely on the collection's settings:
			' MaxNumberOfItemsToReturn, SortClauses, and page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Passes 0 and 0 for the page values, so only the explicit limit and sort order differ
			' from the one-argument form.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' The key here is a bank account, not a bank; the clear rule is the same as for the
			' bank-based fetches.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' bankAccountInstance is typed IEntity, so the compiler accepts any entity. The caller
			' must supply the bank account whose miscellaneous payments define the result.
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort order come from the collection properties as they stand when this is
			' called.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Clears unless SuppressClearInGetMulti is set, then fetches with the prefetch path.
			' No page values reach the DAO from this variant.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity) As Boolean
			' Shorthand for the paged overload using the collection's settings and page values 0
			' and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Explicit limit and sort order, with page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' The clear comes before the DAO is created, so when clearing is not suppressed, even
			' an exception from DAO creation leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Withdrawal links are followed from bankAccountInstance. Passing Me.Transaction lets
			' the fetch see withdrawals written earlier in the same transaction.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort order, then dispatches through Me to the
			' four-argument overload.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable hook for prefetch fetches through withdrawals; clearing follows
			' SuppressClearInGetMulti.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity) As Boolean
			' Defaults to the collection's limit and sort order, with page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Page values 0 and 0, with the caller's limit and sort order.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Clears unless suppression is set. Paging draws rows from the sorted result, so
			' pageSize 25 with pageNumber 2 asks for rows 26 to 50.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Employee receipt vouchers of bankAccountInstance determine which payment types are
			' loaded.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's current limit and sort order; an override of the four-argument
			' overload receives this call.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear happens here and not in the two-argument overload, so an override that
			' replaces this body without clearing changes the result of both prefetch calls.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance As IEntity) As Boolean
			' This relation exists for both banks and bank accounts, and this overload filters by
			' the bank account.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Caller's limit and sort order, with page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' The bank-based miscellaneous revenue fetch also takes IEntity, so passing a bank
			' account to it compiles as well; pick the overload that matches the entity passed.
			' This one clears first unless suppression is set.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's settings and dispatches through Me, so overrides apply.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable. Clears unless SuppressClearInGetMulti is set, then fetches with the
			' prefetch path.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity) As Boolean
			' Uses the collection's limit and sort order, with page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order do not change the collection's own properties.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Clears unless SuppressClearInGetMulti is set. With suppression on and the same page
			' fetched twice, matching entities are refreshed rather than added a second time.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Limit and sort order are read from the collection when this is called, then passed
			' to the overridable overload through Me.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="prefetchPathToUse">The path of related entities to eager-load, when meeting the predicate criteria.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Clears unless suppression is set; customer payment vouchers of bankAccountInstance
			' define the result, and the prefetch path adds related entities.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function		
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity) As Boolean
			' Uses the collection's limit and sort order, with page values 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			' Explicit limit and sort order; the page values stay 0 and 0.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Clears unless SuppressClearInGetMulti is set, so without suppression each page
			' replaces the previous one in the collection.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Employee payment vouchers of bankAccountInstance select the rows, and the fetch runs
			' inside Me.Transaction when one is set.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary> Performs the query to fetch the requested set of PaymentTypeEntity objects, from the persistent storage, through the IDao instance used. Any matching existing entities in 
		''' the collection will be refreshed, and new Entity instances will be added to this collection for any new entities fetched.</summary>
		''' <param name="bankAccountInstance">bankAccountInstance on which the set of related PaymentTypeEntity instances should be retrieved</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's current limit and sort order and dispatches through Me, so an
			' override of the four-argument overload receives the call.
			Return Me.GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
	End Class
End Namespace
