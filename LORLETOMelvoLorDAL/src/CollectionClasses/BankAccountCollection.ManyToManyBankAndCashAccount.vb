' Loads bank-account entities into this collection through BankAccountDAO queries, each keyed on
' one related bank or cash-account entity and named for one intermediate relation such as a
' receipt voucher, payment voucher, miscellaneous revenue or payment, or salary detail. Each
' relation has a paging family and a prefetch family of overloads. The short overloads fill in the
' collection's own MaxNumberOfItemsToReturn and SortClauses (plus zero page values) and delegate
' to the full overload of the same family. Only the full overloads act: they clear the collection
' unless SuppressClearInGetMulti is set, create a fresh BankAccountDAO, and hand it the
' collection's Transaction, the collection itself as the target, and its EntityFactoryToUse,
' returning the DAO's Boolean unchanged.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	Partial Public Class BankAccountCollection
		Inherits EntityCollectionBase(Of BankAccountEntity)
	
		''' <summary>
		''' Paging overload for the bank relation through employee receipt vouchers; pageNumber and
		''' pageSize reach the DAO exactly as passed, with no range check here, so any rules on
		''' their values are enforced, if at all, by the DAO.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				' Example: a collection already holding 5 entities is emptied here before the
				' fetch; with SuppressClearInGetMulti set to True those 5 stay, so results of
				' several calls can be gathered into one collection.
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' A new DAO is made on every call and keeps nothing between calls; the collection
			' passes itself as the destination, so results land in Me rather than in a returned
			' list, and Transaction lets the read take part in the transaction the collection is
			' enlisted in.
			Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Takes the collection's current limit and sort. The four-argument overload it calls is
		''' Overridable and is reached through Me, so a subclass that overrides that overload also
		''' changes what this one does.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Full prefetch overload and the only overridable entry point for this relation; it has no
		''' page parameters, so prefetch fetches cannot be paged through this class.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				' Clearing happens before the DAO is created, so if the fetch throws, the earlier
				' contents are already gone and the collection is left empty or partly filled.
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Same DAO method name as the paging call, but this argument list, ending in a
			' prefetch path instead of page values, selects the DAO's prefetch overload.
			Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Simplest entry point for the bank relation through customer receipt vouchers: limit and
		''' sort both come from the collection's own properties.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity) As Boolean

			' Passing 0 for both page number and page size is the LLBLGen convention for an
			' unpaged fetch, so only the collection's limit and sort shape the result.
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>
		''' Lets a caller use a different limit and sort for one call without changing the
		''' collection's MaxNumberOfItemsToReturn or SortClauses properties.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Example: a call with 100 and some sort expression forwards 100, that sort, 0 and 0
			' to the paging overload below.
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Every shorter paging overload of this relation ends here; unlike the prefetch overload
		''' further down it is not Overridable, so virtual dispatch cannot redirect the paging path.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Only the DAO method differs from the employee-receipt fetch; transaction, target
			' collection, entity factory and the related instance are handed over in the same
			' order.
			Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Adds no page values because the prefetch path has no paging parameters; the limit and
		''' sort are read from the collection at call time.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Overriding this changes both prefetch entry points of the customer-receipt relation,
		''' since the two-argument one routes through here.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' bankInstance is forwarded as given; this class makes no null or type check on it, so
			' what a wrong or missing entity does is up to the DAO.
			Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Both the one- and three-argument forms for the vendor-receipt relation go straight to
		''' the five-argument overload; neither touches the collection itself.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>
		''' Caller-supplied limit and sort, zero page values; no state of the collection is read.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' The clear step and DAO setup are written out again in the prefetch overload of this
		''' relation with no shared helper, so a change here has to be repeated there to keep both
		''' paths consistent.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The vendor-receipt DAO method receives the paging form of the argument list; the
			' DAO's Boolean becomes this method's result.
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Delegates through Me to the overridable prefetch overload, picking up any subclass
		''' override of it.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Overridable prefetch overload for the vendor-receipt relation; a maximum of 0 or a sort
		''' of Nothing is passed on unchanged.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Each DAO call depends on EntityFactoryToUse being set on the collection; the
			' entities added to Me come from whatever factory it holds.
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Vendor-payment relation of a bank; same shape as the receipt relations, with the DAO
		''' method as the only difference.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>
		''' Forwards the caller's limit and sort with page number and size of 0, giving an unpaged
		''' fetch.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for vendor payments; clearing always precedes DAO creation, so even a
		''' fetch that returns nothing leaves the collection emptied unless clearing is suppressed.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The collection instance, not a copy of it, is handed to the DAO, so entities are
			' added directly to this object.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Shortcut into the overridable prefetch overload using the collection's own limit and
		''' sort.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' A subclass override of this method also handles calls made through the two-argument
		''' prefetch form above.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The prefetch path is forwarded unchanged; nothing here checks it for Nothing.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' From here on the related instance is a cash account, passed on as cashAccountInstance to
		''' DAO methods named for cash-account relations; the overload pattern is unchanged.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>
		''' Caller limit and sort plus zero page values, forwarded to the five-argument overload.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for the miscellaneous-revenue relation of a cash account.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The cash-account instance sits in the same argument position the bank instance takes
			' in the bank relations.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Routes through the overridable four-argument overload with the collection's current
		''' limit and sort.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Clears, then makes a fresh DAO and hands it the prefetch path; the order matches the
		''' paging overload.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The Boolean from the DAO is the only signal of how the fetch went; this method adds
			' no check of its own.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Employee-salary-detail relation of a cash account; the one-argument form uses only
		''' properties set on the collection.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>
		''' Lets a caller pass a one-off limit and sort; page values stay 0.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for the salary-detail relation; page values go to the DAO unchecked.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Same transaction, target and factory arguments as every other paging call in this
			' class.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Uses the collection's limit and sort, then dispatches through Me to the overridable
		''' prefetch overload.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Overriding this alters both prefetch entry points for the salary-detail relation.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Prefetch variant of the salary-detail DAO call, selected by the trailing prefetch
			' path argument.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Miscellaneous-payment relation of a cash account; unpaged shortcut using the
		''' collection's settings.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for the miscellaneous-payment relation; it alone clears and calls the
		''' DAO on the paging side.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The collection is filled in place; nothing is returned but the DAO's Boolean.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch shortcut; collection limit and sort, dispatched through Me.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Overridable prefetch overload; its clear step depends on SuppressClearInGetMulti as in
		''' every other full overload.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Passes the cash-account instance and prefetch path to the DAO in that order.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Employee-receipt-voucher relation of a cash account, distinct from the bank relation of
		''' the same voucher type near the top.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for the cash-account employee-receipt relation.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' DAO method for the cash-account side; calling the bank-side method with a
			' cash-account instance would be a different query.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Collection limit and sort, then the overridable prefetch overload.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Overriding this changes both prefetch entry points for this relation.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Prefetch form of the cash-account employee-receipt DAO call.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


		''' <summary>
		''' Customer-payment-voucher relation of a cash account; unpaged shortcut built from
		''' collection properties.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>
		''' Paging overload for customer payment vouchers; the final full overload on the paging
		''' side.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Same argument order as every paging DAO call here: transaction, target, limit, sort,
			' factory, related instance, page number, page size.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function

		''' <summary>
		''' Prefetch shortcut with the collection's limit and sort.
		''' </summary>
		Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Execute the fetch
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>
		''' Last overridable prefetch overload; like the others it clears first, then fetches.
		''' </summary>
		Public Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Clear the collection of any previously loaded data. 
			If (Not SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' Execute the fetch
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Prefetch DAO call for customer payment vouchers; its Boolean is returned unchanged.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


	End Class
End Namespace
