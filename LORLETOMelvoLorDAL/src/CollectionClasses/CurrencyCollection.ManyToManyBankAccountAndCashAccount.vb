Namespace CollectionClasses
	Partial Public Class CurrencyCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntity)

#Region "M:M Related Entity methods"
		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless SuppressClearInGetMulti is set, the collection is emptied before the query
			' runs. If the fetch then fails, the earlier contents are already gone and are not
			' restored. With the flag set, the entities already held stay in place and this page
			' is added to them.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			' A fresh DAO comes from the factory on every call, and the collection keeps no DAO
			' between fetches.
			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' Me.Transaction is passed so the query runs inside whatever transaction the
			' collection takes part in. Me is the target the DAO fills, and EntityFactoryToUse
			' decides which entity type each row becomes. Page numbers start at 1: pageSize 25
			' with pageNumber 3 covers rows 51 to 75. Without sortClauses the database gives no
			' fixed row order, so page boundaries can shift between calls.
			Return _dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's own MaxNumberOfItemsToReturn and SortClauses are read here, so
			' values set on it earlier shape this fetch. The call goes through the Overridable
			' overload, so a derived class that overrides it also changes what this shorter form
			' does.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Clearing happens before the DAO call, as in the paged form. With
			' SuppressClearInGetMulti set, the prefetched currencies are added to what the
			' collection already holds instead of replacing it.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			' The DAO is created per call, so nothing from an earlier fetch carries over through
			' it.
			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' This form applies a prefetch path instead of a page window. Every matching currency
			' up to maxNumberOfItemsToReturn is read, together with the related data the path
			' names. By the library's convention a limit of 0 means no limit.
			Return _dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Passing 0 for both page number and page size asks the library for no paging. Every
			' match, up to the collection's MaxNumberOfItemsToReturn and in its SortClauses order,
			' is loaded in one query.
			Return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Only the limit and sort order come from the caller. Paging stays off through the 0,
			' 0 arguments, as in the one-argument form.
			Return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paged form is not Overridable, so the one- and three-argument forms always
			' reach this body, even from a derived class. Clearing still comes first unless
			' SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			' A new DAO is taken from the factory for each fetch.
			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' The collection's transaction, the target collection and its entity factory go to the
			' DAO with the filter instance. A pageSize of 10 with pageNumber 2 covers rows 11 to
			' 20.
			Return _dao.GetMultiUsingBankAccountCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's stored limit and sort order apply. Routing through the Overridable
			' overload lets a derived class change both prefetch forms at one point.
			Return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Without SuppressClearInGetMulti the old contents are dropped before the query, even
			' if the query then fails.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			' The DAO is built per call, like the other fetches in this class.
			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' No paging is applied in this form. The prefetch path decides which related entities
			' are loaded alongside the currencies.
			Return _dao.GetMultiUsingBankAccountCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Paging is disabled with 0, 0, and the collection's MaxNumberOfItemsToReturn and
			' SortClauses apply to the query.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The caller's limit and sort order are passed on, and page number and page size of 0
			' keep the result unpaged.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Not Overridable, so the shorter overloads above always end here. Unless
			' SuppressClearInGetMulti is set, the collection is emptied before the DAO is called.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' The result is loaded into this collection under its transaction, if any. For a page
			' to be stable across calls, sortClauses should fix the order, because otherwise the
			' database may return rows in any order.
			Return _dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Limit and sort order come from the collection's properties, so setting them before
			' this call controls the result. The Overridable overload below does the work.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Clearing precedes the query, so a failed fetch leaves the collection empty unless
			' SuppressClearInGetMulti was set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' With a prefetch path there is no page window. All matches up to
			' maxNumberOfItemsToReturn are read, plus the related entities the path requests.
			Return _dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' 0 for both page number and page size turns paging off, so all matching currencies,
			' bounded only by the collection's MaxNumberOfItemsToReturn, are fetched.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The limit and sort order given here are used, with paging turned off through 0, 0.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This overload cannot be overridden, so both shorter forms always run this body.
			' Existing entities are dropped first unless SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' Page numbers start at 1: pageSize 50 with pageNumber 1 covers the first 50 rows. The
			' collection's transaction and entity factory are passed so the rows join that
			' transaction's work and become the expected entity type.
			Return _dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's own limit and sort clauses apply. Because this goes through the
			' Overridable overload, an override there covers this form as well.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BankAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="bankAccountInstance">The instance of BankAccountEntity to use as a filter for the BankAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection is emptied before the query unless SuppressClearInGetMulti is set. In
			' that case the prefetched currencies are appended to the ones already held.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' No paging in this form. The prefetch path names the related data read together with
			' the currencies.
			Return _dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BenefitTypeEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="benefitTypeInstance">The instance of BenefitTypeEntity to use as a filter for the BenefitTypeEntity objects to return</param>
		Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' This overload is reached with the benefit type as the filter. Paging is turned off
			' with 0, 0, and the collection's limit and sort order apply.
			Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BenefitTypeEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="benefitTypeInstance">The instance of BenefitTypeEntity to use as a filter for the BenefitTypeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The caller's limit and sort order are forwarded, and the zero page arguments keep
			' the result unpaged.
			Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'BenefitTypeEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="benefitTypeInstance">The instance of BenefitTypeEntity to use as a filter for the BenefitTypeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Not Overridable, so the shorter benefit-type forms always land here. The collection
			' is cleared first unless SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' The benefit type instance is the filter. For pageSize 20 and pageNumber 4, rows 61
			' to 80 are returned, provided the sort clauses fix the order.
			Return _dao.GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, benefitTypeInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BenefitTypeEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="benefitTypeInstance">The instance of BenefitTypeEntity to use as a filter for the BenefitTypeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The limit and sort order stored on the collection are used. The call goes through
			' the Overridable overload, so a derived class can change both prefetch forms in one
			' place.
			Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'BenefitTypeEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="benefitTypeInstance">The instance of BenefitTypeEntity to use as a filter for the BenefitTypeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Old contents are dropped before the query runs, unless SuppressClearInGetMulti keeps
			' them.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' All matches up to maxNumberOfItemsToReturn are read, along with the related data the
			' prefetch path names. No page window is applied.
			Return _dao.GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, benefitTypeInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The cash account instance is the filter. Zero page number and page size mean no
			' paging, and the collection's MaxNumberOfItemsToReturn and SortClauses apply.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Only the limit and sort order come from the caller. The zero page arguments leave
			' the result unpaged.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paged form is not Overridable, so the shorter cash-account forms for this
			' relation always run it. The collection is emptied first unless
			' SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' The query runs in the collection's transaction, if any, and fills this collection
			' through EntityFactoryToUse. Without a sort order, page boundaries are not fixed.
			Return _dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's stored limit and sort clauses apply here, and the Overridable
			' overload below does the fetch.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Clearing comes before the DAO call, so on failure the collection is left empty
			' unless SuppressClearInGetMulti was set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' With a prefetch path, no paging is applied. Related data named by the path is loaded
			' together with the currencies.
			Return _dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Paging is disabled with 0, 0, so every match up to the collection's
			' MaxNumberOfItemsToReturn is returned in its SortClauses order.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The caller sets the limit and sort order, and paging stays off through the zero page
			' arguments.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Not Overridable, so the shorter forms for this relation always end up here. Existing
			' entities are removed first unless SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' Pages start at 1: pageSize 15 with pageNumber 2 covers rows 16 to 30 of the sorted
			' result.
			Return _dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's own limit and sort order apply. Overriding the Overridable overload
			' below also changes this form.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection is emptied before the query runs unless SuppressClearInGetMulti is
			' set. With the flag set, results are added to the current contents.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' All matching currencies up to maxNumberOfItemsToReturn are loaded, with the related
			' entities the prefetch path asks for. There is no page window.
			Return _dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The cash account is the filter. Zero page arguments turn paging off, and the
			' collection's limit and sort order apply.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The caller's limit and sort order are used, with 0, 0 keeping the result unpaged.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paged overload is not Overridable, so the shorter forms always reach it. The
			' collection is cleared first unless SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' The DAO fills this collection within its transaction, if any. Stable pages across
			' calls need sortClauses that fix the row order.
			Return _dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The limit and sort order stored on the collection are used, and the Overridable
			' overload does the work.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.
		''' <br/><br/>Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Old contents are dropped before the query unless SuppressClearInGetMulti keeps them,
			' even if the query then fails.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' No paging here. The prefetch path alone decides which related data comes back with
			' the currencies.
			Return _dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The cash account instance is the filter. Page number and page size of 0 disable
			' paging, so the collection's limit and sort order decide the result.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Only the limit and sort order come from the caller, and paging is switched off with
			' 0, 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this CurrencyCollection a page of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifics for the query to execute. Pass Nothing to leave the query unsorted.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Not Overridable, so the shorter salary-detail forms always end here. The collection
			' is emptied first unless SuppressClearInGetMulti is set.
			If (Not Me.SuppressClearInGetMulti) Then Me.Clear()

			Dim _dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO
			' Pages start at 1: pageSize 100 with pageNumber 1 returns the first 100 rows. The
			' collection's transaction and entity factory go to the DAO with the filter.
			Return _dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary> Retrieves in this CurrencyCollection a set of Many:Many related entities, of type 'CashAccountEntity' to this entity.</summary>
		''' <remarks>This method will retrieve entities related to this Entity using a relation of type M:M.</remarks>
		''' <param name="cashAccountInstance">The instance of CashAccountEntity to use as a filter for the CashAccountEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this GetMulti procedure.<br/><br/>
		''' Used to define which related data has to be retrieved / fetch together with the main entities.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's own MaxNumberOfItemsToReturn and SortClauses are passed on, so
			' values set on it beforehand shape this prefetch fetch.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
#End Region

	End Class
End Namespace
