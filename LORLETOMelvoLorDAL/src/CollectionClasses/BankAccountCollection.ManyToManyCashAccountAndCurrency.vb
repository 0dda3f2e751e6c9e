' Fills this bank account collection with the accounts linked to one given cash account or
' currency entity through an intermediate table: withdrawals, receipt and payment vouchers, cash
' deposits, bank deposits, or miscellaneous revenue and payments. Each relation has a family of
' overloads. The short ones fill in the collection's own MaxNumberOfItemsToReturn and SortClauses,
' plus either page values of 0 or a prefetch path, and hand off to a fuller overload. The fuller
' overload empties the collection unless SuppressClearInGetMulti is set, gets a new BankAccountDAO
' from DAOFactory, and has the DAO load rows into this collection using the collection's
' transaction and entity factory. The Boolean the DAO returns comes back unchanged.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace CollectionClasses
Partial Public Class BankAccountCollection
	Inherits EntityCollectionBase(Of BankAccountEntity)

	''' <summary>
	''' Shortest Withdrawal form. It takes the collection's stored limit and sort and passes 0 for
	''' both page number and page size. For example, with MaxNumberOfItemsToReturn at 100 the call
	''' becomes (instance, 100, current SortClauses, 0, 0) on the paging overload.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' The caller chooses the limit and sort, but the page values are still fixed at 0. This call
	''' therefore goes through the paging overload, not the prefetch one, so no related entities are
	''' prefetched.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Does the Withdrawal fetch without a prefetch path. It is not Overridable, so a subclass
	''' cannot replace this step, and the one- and three-argument overloads above always land here.
	''' Page values reach the DAO untouched: pageNumber 3 and pageSize 20 are forwarded as 3 and 20,
	''' with no arithmetic here.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' Clearing before the fetch makes a repeat call replace the contents. With
		' SuppressClearInGetMulti set, the loaded rows are added to whatever the collection
		' already holds.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    ' A fresh DAO is made on every call and none is stored on the collection, so no DAO state
	    ' carries over between fetches.
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Passing Me makes the DAO load results into this collection itself. MyBase.Transaction
		' lets the read run in whatever transaction the collection is part of. EntityFactoryToUse
		' decides what entity object is built for each row. cashAccountInstance is typed only as
		' IEntity and is not checked here, so it goes to the DAO as given.
		Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch form with defaults, using the collection's limit and sort. The call below is
	''' unqualified, so it dispatches virtually: if a subclass overrides the Overridable
	''' four-argument overload, that override also runs for this two-argument call.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' sortClauses in lower case names the same base member as SortClauses above, because
		' Visual Basic ignores case in identifiers.
		Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable Withdrawal fetch that also loads related entities along prefetchPathToUse. No
	''' page number or page size is passed to the DAO on this path, so prefetching and paging cannot
	''' be combined through these overloads.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Same clear rule as the paging overload. An override that drops this step would change
		' whether a fetch replaces or extends the collection.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The DAO fills Me and applies the prefetch path. Its success flag is returned directly,
		' and no post-processing happens on the loaded entities.
		Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' VendorReceiptVoucher group. The overload chain matches the Withdrawal one step for step;
	''' only the DAO method differs, so which bank accounts come back depends on that intermediate
	''' table.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Caller-supplied limit and sort, page values fixed at 0. It routes to the paging overload
	''' below.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Paging fetch for VendorReceiptVoucher and the end point of the two shorter overloads. Not
	''' Overridable.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' Skipped when SuppressClearInGetMulti is True. Callers that merge results from several
		' relations into one collection rely on that flag.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Loads into this collection within the collection's transaction and returns the DAO's
		' Boolean unchanged.
		Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Fills in the base limit and sort and forwards the prefetch path. Virtual dispatch applies
	''' here as in the Withdrawal group.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable prefetch fetch for VendorReceiptVoucher. Overriding it changes both this call
	''' and the two-argument prefetch overload above it.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Transaction, target collection, entity factory and prefetch path go to the DAO together.
		' Page arguments are absent on this path.
		Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' CustomerReceiptVoucher group. The single-argument call expands to the base limit, base sort
	''' and page values 0 and 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Keeps the caller's limit and sort and adds 0, 0 for the page values. No prefetch path is
	''' involved.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Non-overridable paging fetch for CustomerReceiptVoucher, shared by the two shorter
	''' overloads.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' Empties the collection first, so the result holds only this query's rows, unless
		' clearing is suppressed on the base.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The DAO writes into Me, so the return value reports success or failure, not the rows.
		Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Default limit and sort plus the caller's prefetch path, forwarded to the Overridable
	''' overload below.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable CustomerReceiptVoucher fetch with prefetch. It clears the collection and calls
	''' the DAO in the same order as the paging overload.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' New DAO per call; results, prefetched relations and the success flag all come from this
		' single DAO call.
		Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' EmployeePaymentVoucher group. A limit of 0 on the base would also be forwarded unchanged,
	''' since no value is checked or adjusted here.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Three-argument form. It differs from the one-argument form only in where the limit and sort
	''' come from.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Paging fetch for EmployeePaymentVoucher. pageNumber and pageSize are Integer while the limit
	''' is Long, and each passes to the DAO without conversion.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' Clear happens before the DAO is created. If the DAO call then fails, the collection is
		' left empty unless clearing was suppressed.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Uses the collection's own transaction, so the read runs inside any transaction the
		' collection belongs to.
		Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch shortcut for EmployeePaymentVoucher, using the base limit and sort.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable prefetch fetch. Subclasses may replace the whole clear-then-fetch sequence here.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The DAO fills Me, follows prefetchPathToUse, and its Boolean is returned as the method
		' result.
		Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' BankDepositCash group, linking bank accounts to a cash account through cash deposit rows.
	''' Defaults come from the base, and page values are 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Caller's limit and sort with page values of 0. It ends in the paging overload.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Non-overridable paging fetch for BankDepositCash.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' The suppress flag is read on every call, so changing it between calls changes whether
		' the next fetch replaces or appends.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Same argument order as the other paging DAO calls, with cashAccountInstance just before
		' the two page values.
		Return dao.GetMultiUsingCashAccountCollectionViaBankDepositCash(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Base limit and sort, caller's prefetch path.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable BankDepositCash fetch with prefetch and no page values.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Returns the DAO's Boolean after it fills this collection and its prefetched relations.
		Return dao.GetMultiUsingCashAccountCollectionViaBankDepositCash(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' VendorPaymentVoucher group, the last one keyed on a cash account. The defaults work as in
	''' the groups above.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Three-argument form, routed to the paging overload with both page values at 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Paging fetch for VendorPaymentVoucher. Not Overridable.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher( cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Loads into Me within MyBase.Transaction using the base entity factory, and returns the
		' DAO's result.
		Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch shortcut using the collection's limit and sort.
	''' </summary>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable VendorPaymentVoucher fetch with prefetch.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The DAO call fills this collection and applies prefetchPathToUse, and the flag is
		' returned directly.
		Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' BankDeposit group, the first one keyed on a currency entity instead of a cash account. The
	''' chain of overloads is the same.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Caller's limit and sort with page values of 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Paging fetch for currency via BankDeposit. currencyInstance goes to the DAO untyped, just as
	''' the cash account argument does in the groups above.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Loads matching bank accounts into Me and returns the DAO's Boolean.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDeposit(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Base limit and sort plus the prefetch path, dispatched to the Overridable overload below.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable BankDeposit fetch with prefetch. It clears the collection unless suppressed and
	''' then reads through a new DAO.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaBankDeposit(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The transaction, target collection, entity factory, currency entity and prefetch path
		' all go into one DAO call.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDeposit(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' MiscellaneousRevenue group, keyed on a currency. The single argument expands to (instance,
	''' base limit, base sort, 0, 0).
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Caller's limit and sort, no prefetch, page values 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Non-overridable paging fetch for MiscellaneousRevenue.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The result rows land in this collection, and the method returns only the DAO's success
		' flag.
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch shortcut with the collection's stored limit and sort.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

	''' <summary>
	''' Overridable MiscellaneousRevenue fetch with prefetch.
	''' </summary>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' New DAO per call, the collection's transaction and factory, and the prefetch path
		' applied by the DAO.
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>
	''' MiscellaneousPayment group, keyed on a currency. Base limit and sort with page values of 0.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function

	''' <summary>
	''' Three-argument form, forwarded with page values of 0 to the paging overload.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>
	''' Paging fetch for MiscellaneousPayment. Not Overridable, so it is the only path for the two
	''' shorter overloads.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment( currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity , maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression , pageNumber As Integer, pageSize As Integer) As Boolean
		' Clear first unless suppressed, so a plain call leaves only this query's bank accounts in
		' the collection.
		If (Not MyBase.SuppressClearInGetMulti)
	        MyBase.Clear()
	    End If
	    Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' Loads into Me under the collection's transaction and returns the DAO's Boolean
		' unchanged.
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>
	''' Prefetch shortcut for MiscellaneousPayment.
	''' </summary>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Forwards the collection's limit and sort with prefetchPathToUse to the four-argument
		' overload. The unqualified call dispatches virtually.
		Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.sortClauses, prefetchPathToUse)
	End Function

End Class
End Namespace
