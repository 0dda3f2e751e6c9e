' Fetches CashAccountEntity items into this collection that are linked to one given bank or bank
' account entity through an intermediate entity, which is named at the end of each method. Each
' relation has a family of overloads. The short overloads fill in defaults from the collection's
' MaxNumberOfItemsToReturn and SortClauses properties and forward to one of two full variants: a
' paged one taking a page number and page size, and a prefetch one taking an IPrefetchPath. Each
' full variant may clear the collection depending on SuppressClearInGetMulti, creates a new
' CashAccountDAO and hands it this collection, its Transaction and its EntityFactoryToUse. Calls
' need no particular order; they share only the collection's contents and settings, which are read
' at the moment of each call.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	Partial Public Class CashAccountCollection 
		Inherits EntityCollectionBase(Of CashAccountEntity)
		
		''' <summary>
		''' Paged fetch over the CustomerReceiptVoucher link: limit, sort, page number and page size
		''' go to the DAO exactly as given, with no defaults taken from the collection. Unlike the
		''' prefetch variant, this one is not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			' With SuppressClearInGetMulti False the collection is emptied before the DAO is
			' called; with it True, any items already held are still in the collection when the
			' DAO receives it.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The collection passes itself together with its current Transaction and
			' EntityFactoryToUse, so the fetch runs under whatever transaction the collection
			' carries. The DAO's Boolean is returned unchanged, and since a fresh DAO comes from
			' DAOFactory on each call, no DAO state carries over between calls.
			return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Reads the collection's MaxNumberOfItemsToReturn and SortClauses at call time and
		''' forwards to the Overridable four-argument version. A subclass override of that version
		''' therefore also changes what this overload does.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch variant of the CustomerReceiptVoucher fetch: it follows the same clear rule as
		''' the paged variant, but its DAO call takes no page arguments.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' This is the same DAO method name as in the paged variant; overload resolution picks
			' this form from the trailing IPrefetchPath argument in place of the two Integer page
			' arguments.
			return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Example: if MaxNumberOfItemsToReturn is 50 and SortClauses is Nothing, the paged
		''' overload receives (bankInstance, 50, Nothing, 0, 0), with zero for both page number and
		''' page size.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Keeps the caller's limit and sort but supplies zero for page number and page size before
		''' delegating.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged VendorReceiptVoucher fetch. The one- and three-argument overloads both end here,
		''' and since this method is not Overridable, a subclass cannot intercept them.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			' Clearing happens before the DAO exists, so if DAO creation or the fetch throws, an
			' unsuppressed collection has already lost its earlier items.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Transaction, this collection and its entity factory are handed to the DAO together
			' with the bank and the paging values.
			return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Uses the collection's current limit and sort; changing those properties between calls
		''' changes what later calls of this overload request.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for VendorReceiptVoucher; the two-argument prefetch
		''' overload reaches it through virtual dispatch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The prefetch path replaces the page number and page size, so this call carries no
			' paging values.
			return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Single-argument VendorPaymentVoucher fetch: takes the limit and sort from the collection
		''' and uses zero for page number and page size.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort; the page values are fixed at zero.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged VendorPaymentVoucher fetch that every non-prefetch overload of this relation
		''' funnels into.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			' Whether earlier contents survive depends only on SuppressClearInGetMulti as read at
			' this moment.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The result of the fetch is whatever Boolean the DAO returns; this method adds no
			' check of its own.
			return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the four-argument version below with the collection's limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for VendorPaymentVoucher; it performs the same clear step
		''' before handing off to the DAO.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Transaction and entity factory come from the collection, so a collection bound to a
			' transaction fetches within it here too.
			return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' EmployeeReceiptVoucher reached from a bank entity. This family passes bankInstance to a
		''' DAO method distinct from the bank account family of the same intermediate name.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Zero page number and size are appended before delegating to the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch over bank and EmployeeReceiptVoucher; it is not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			' The clear depends only on SuppressClearInGetMulti; the DAO is not told whether it
			' ran.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Forwards every argument in the order the DAO's paged signature expects: transaction,
			' collection, limit, sort, factory, bank, page number, page size.
			return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Shortcut that reads the collection's limit and sort before the prefetch fetch.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for bank and EmployeeReceiptVoucher.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The DAO gets the bank plus the prefetch path and no page values.
			return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' First of the bank account relations: each takes bankAccountInstance in place of
		''' bankInstance and otherwise follows the same overload pattern, here over
		''' EmployeeSalaryDetail.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' The caller's limit and sort are kept, with zero for page number and page size.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged EmployeeSalaryDetail fetch; it is the end point of the one- and three-argument
		''' overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			' With clearing suppressed, items from an earlier fetch of any relation in this
			' collection are still present when this fetch begins.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The bank account entity takes the slot the bank entity held in the bank-based calls.
			return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch version using the collection's current limit and
		''' sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for EmployeeSalaryDetail.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Prefetch form of the DAO call; no paging values are passed.
			return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' BankDepositCash family: defaults come from the collection and the page values are zero.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Delegates with the supplied limit and sort plus zero paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged BankDepositCash fetch; it is not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' This collection, its transaction and its factory go to the DAO with the bank account
			' and page values.
			return dao.GetMultiUsingBankAccountCollectionViaBankDepositCash(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Uses the collection's limit and sort, then calls the Overridable prefetch version.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for BankDepositCash.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaBankDepositCash(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The DAO receives the prefetch path in place of page number and page size.
			return dao.GetMultiUsingBankAccountCollectionViaBankDepositCash(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' MiscellaneousPayment family: a single-argument entry that uses the collection defaults
		''' and zero paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller limit and sort, zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged MiscellaneousPayment fetch, reached from both shorter non-prefetch overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Every argument is passed to the DAO unchanged; the method itself does no validation.
			return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Reads the collection's limit and sort and forwards to the prefetch version below.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for MiscellaneousPayment.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The prefetch form of the DAO call takes no paging values.
			return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' EmployeeReceiptVoucher reached from a bank account. The method name differs from the
		''' bank-based family, so the two never compete in overload resolution even though both
		''' parameters are typed IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Supplies zero page number and size with the caller's limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged fetch for bank account and EmployeeReceiptVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Calls the bank account DAO method, not the bank one, even though the intermediate
			' entity has the same name.
			return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Uses the collection's limit and sort before the prefetch fetch.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for bank account and EmployeeReceiptVoucher.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Passes the prefetch path in place of page values.
			return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' MiscellaneousRevenue family: the single-argument entry uses the collection defaults and
		''' zero paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller limit and sort, zero page values, then the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged MiscellaneousRevenue fetch; it is not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As integer, ByVal pageSize As integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' Transaction, collection, factory, bank account and page values go to the DAO, and
			' its Boolean is returned as is.
			return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch version with the collection's current limit and
		''' sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch variant for MiscellaneousRevenue, following the same clear-then-DAO
		''' sequence as every other full variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			'gets the dao instance for the CashAccountEntity type.
			Dim dao as CashAccountDAO = DAOFactory.CreateCashAccountDAO()

			' The DAO is created fresh just before this call and is not kept afterwards.
			return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(Me.Transaction, me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function


    End Class
End Namespace
