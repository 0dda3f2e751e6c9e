' Fills this cash account collection with the cash accounts linked to a single bank account or
' currency through an intermediate voucher, withdrawal or payment table. Each relation has a
' family of overloads. The shorter ones fill in the collection's own MaxNumberOfItemsToReturn and
' SortClauses and forward to either a paged overload or a prefetch-path overload, and only those
' two do the work. They empty the collection unless SuppressClearInGetMulti is set, create a new
' CashAccountDAO from DAOFactory, and pass it the collection's Transaction, the collection itself
' as the target to fill, and EntityFactoryToUse. The DAO's Boolean result is returned unchanged.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	Partial Public Class CashAccountCollection
		Inherits EntityCollectionBase(Of CashAccountEntity)

		''' <summary>Retrieves all cash accounts related to the passed bank account through EmployeePaymentVoucher.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses, so changing
			' those properties before the call changes the query. Zero is passed for both page
			' number and page size, which in LLBLGen means no paging, so every matching row up to
			' the limit is fetched.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Lets the caller override the row limit and sort but not paging; page number and size are
		''' forwarded as zero to the paged overload below.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' One of the two overloads per relation that actually queries; the bank account entity is
		''' handed to the DAO as the filter on the far side of the EmployeePaymentVoucher link.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing must come before the DAO call, because the DAO fills this same instance;
			' with SuppressClearInGetMulti set, fetched rows are added to whatever the collection
			' already holds.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on every call and nothing is cached between fetches, so each
			' call runs its own query.
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Passing MyBase.Transaction lets the fetch run inside the transaction this collection
			' takes part in, so it can see uncommitted changes made in that transaction.
			' EntityFactoryToUse decides which entity class each fetched row becomes.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch variant without explicit limit or sort: it borrows the collection's own
		''' MaxNumberOfItemsToReturn and SortClauses and delegates to the overridable overload that
		''' follows.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable, unlike the paged overload, so a subclass can intercept prefetch-path
		''' fetches for this relation; the three-argument overloads do not reach this method.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clear-first rule as the paged path: without this step, repeated calls would
			' accumulate duplicate cash accounts in the collection.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The prefetch path goes to the DAO together with the bank account, so related
			' entities named in the path are loaded alongside the cash accounts; no page number or
			' size is passed on this route.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed bank account through VendorReceiptVoucher.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Entry point for the VendorReceiptVoucher relation; like the other single-argument
			' overloads, it ends in the paged overload with page number and size of zero.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort; paging stays off because zeros are forwarded.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Works like the EmployeePaymentVoucher paged overload but calls the DAO method for the
		''' VendorReceiptVoucher link, so the same bank account can give a different set of cash
		''' accounts.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Both page number and page size reach the DAO unchanged; no range checks are done
			' here, so invalid values are left for the DAO to handle.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Takes its limit and sort from the collection and forwards to the overridable prefetch
		''' overload for the same relation.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overriding this method affects only prefetch-path fetches through VendorReceiptVoucher;
		''' paged fetches through the same relation skip it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO's Boolean is returned as is; the caller inspects the collection itself to
			' see which entities were loaded.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed bank account through CustomerReceiptVoucher.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Starts the CustomerReceiptVoucher chain with the collection's defaults and no
			' paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch for the CustomerReceiptVoucher link, using the same clear, create-DAO and
		''' delegate steps as the other paged overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The bank account instance is passed after the entity factory, matching the DAO's
			' parameter order; swapping the argument positions would not compile, since the types
			' differ.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Shortcut that keeps the collection's limit and sort and adds only a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch fetch for CustomerReceiptVoucher, open to override in a subclass.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Runs in the collection's transaction like every other DAO call in this class, so
			' paged and prefetch fetches share one transactional context.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed bank account through Withdrawal.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity) As Boolean
			' Withdrawal relation, single-argument form: collection defaults for limit and sort,
			' zero page number and page size.
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Unlike the voucher-based relations, the link here goes through Withdrawal, but the
		''' control flow is identical: clear unless suppressed, then delegate to the DAO.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO receives this collection as its output; on return, the collection holds the
			' cash accounts reached through Withdrawal rows for the bank account, cut to
			' maxNumberOfItemsToReturn.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the overridable Withdrawal prefetch overload using the collection's stored
		''' limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' A subclass overriding this should keep the clear-before-fetch step, or the results of
		''' repeated calls will pile up.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The prefetch path is handed to the DAO together with the bank account filter; no
			' paging arguments apply on this route.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed bank account through CustomerPaymentVoucher.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' CustomerPaymentVoucher relation via bank account; this name also appears for the
			' currency side further down, and the two differ only in the filter entity.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch for bank accounts linked through CustomerPaymentVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Calls the DAO's bank-account variant; the currency variant with the same voucher
			' name is a separate DAO method.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Collection defaults plus a caller-chosen prefetch path, then on to the overridable
		''' overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch fetch for the CustomerPaymentVoucher link from bank accounts.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO fills this collection and returns its Boolean, which this method passes back
			' unchanged.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed bank account through VendorPaymentVoucher.</summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' VendorPaymentVoucher relation, with defaults and paging turned off.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Same pattern: an optional clear, a new DAO, then a delegated query filtered by the bank
		''' account through VendorPaymentVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' As with the other paged overloads, a pageSize of zero makes pageNumber irrelevant in
			' LLBLGen paging, so the no-paging shortcuts above can pass zero for both.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Shortcut to the overridable VendorPaymentVoucher prefetch overload with stored limit and
		''' sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Last bank-account relation; the overloads below filter by a currency entity instead.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The transaction, this collection as the target and the entity factory are passed the
			' same way as in every other fetch, so only the DAO method and the filter entity
			' differ.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed currency through EmployeeReceiptVoucher.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity) As Boolean
			' Currency-side relation through EmployeeReceiptVoucher; the parameter is a currency
			' entity, but it is still typed as IEntity, so the compiler does not check which
			' entity type is passed.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch of cash accounts reached from a currency through EmployeeReceiptVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The currency instance takes the place the bank account has in the methods above; the
			' DAO builds the join through EmployeeReceiptVoucher from it.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Borrows the collection's limit and sort and forwards to the overridable prefetch
		''' overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch fetch for the currency-to-EmployeeReceiptVoucher relation.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Runs in the collection's transaction and fills this instance through the DAO.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed currency through CustomerPaymentVoucher.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity) As Boolean
			' Currency through CustomerPaymentVoucher; it shares its voucher name with a
			' bank-account method above but calls a different DAO method.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch filtered by currency via CustomerPaymentVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Passing the collection's EntityFactoryToUse keeps the entity types consistent with
			' other fetches into this collection.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Defaults for limit and sort, plus the caller's prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch fetch for currency via CustomerPaymentVoucher.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Returns the DAO's Boolean unchanged once the collection is filled.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves all cash accounts related to the passed currency through MiscellaneousPayment.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity) As Boolean
			' Currency through MiscellaneousPayment with the collection's defaults and no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-chosen limit and sort, with zero page number and page size forwarded.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch for the MiscellaneousPayment link: clears unless suppressed, then lets a new
		''' DAO fill this collection.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The currency instance is the filter, and MiscellaneousPayment rows are the link
			' between currencies and cash accounts in this query.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch shortcut for MiscellaneousPayment using the collection's stored limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Forwards to the four-argument overload that takes a prefetch path, matched by
			' signature like the other prefetch shortcuts.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

	End Class
End Namespace
