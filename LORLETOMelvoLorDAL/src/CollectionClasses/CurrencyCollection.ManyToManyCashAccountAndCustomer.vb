' Loads currencies into this collection that are linked to one given cash account, credit memo
' purpose or customer through an intermediate record type, with one family of overloads for each
' link. In each family the shorter overloads fill in the collection's own MaxNumberOfItemsToReturn
' and SortClauses, plus zero page values where paging applies, and forward to one of two full
' overloads: a paged one or a prefetch one. Each full overload first empties the collection unless
' SuppressClearInGetMulti is set, then has a newly created CurrencyDAO fill this same instance
' within the collection's current Transaction. The Boolean each method returns is the DAO call's
' result, passed back unchanged.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses

	Partial Public Class CurrencyCollection
		Inherits EntityCollectionBase(Of CurrencyEntity)

		''' <summary>
		''' Takes every query setting from the caller and has no fallback to the collection's
		''' MaxNumberOfItemsToReturn or SortClauses, so a caller who wants those defaults must pass
		''' them in. Being Overridable, a derived class can replace the whole fetch for this link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' With SuppressClearInGetMulti False, any currencies already in the collection are
			' removed before the fetch, so the result holds only this query's rows. With it True,
			' existing items stay in place while the DAO fills the collection, which lets several
			' fetches build up one combined collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' A new DAO comes from the factory on every call and is dropped afterwards, so no DAO
			' state carries over from one fetch to the next.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Me is passed as the collection to fill, so results land in this instance and not in
			' a new one. Me.Transaction comes first so the read runs in whatever transaction the
			' collection currently holds, and EntityFactoryToUse decides how each fetched row
			' becomes an entity.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Convenience form: if the collection has MaxNumberOfItemsToReturn = 50 and a sort by
		''' name, this call passes 50, that sort, and 0 for both page number and page size to the
		''' paged overload below.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity) As Boolean
			
			' The collection's limit and sort are read at call time, so changing those properties
			' between calls changes what the next fetch uses.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Lets the caller override limit and sort while still sending 0 for page number and page
		''' size.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged full overload. It is not Overridable, so an override in a derived class cannot
		''' intercept paged fetches; only the prefetch variants can be replaced.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Same clearing rule as the other full overloads; skipping it would mix old and new
			' rows whenever SuppressClearInGetMulti is False.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Page number and size go to the DAO exactly as received; nothing here checks them for
			' range or sign.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch overload, so if a derived class overrides it, this
		''' shorter call runs the override as well.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch full overload. It accepts no page values, so paging and a prefetch path cannot
		''' be combined through these methods; choose one overload family or the other.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path is handed to the DAO along with the cash account instance, so any
			' related data it names is loaded in the same call as the currencies.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' BankDepositCash link, same pattern: the one-argument form uses the collection's limit
		''' and sort and zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(ByVal cashAccountInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort, zero page values, forwarded to the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Not Overridable, like the other paged overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The cash account argument sits after the entity factory in the DAO call, one
			' position later than in the caller's list; keep that order if the signature changes.
			Return dao.GetMultiUsingCashAccountCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch overload, picking up the collection's current limit
		''' and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Clears unless suppressed, then fetches with the prefetch path; the result is the DAO's
		''' Boolean.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaBankDepositCash(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCashAccountCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' CustomerReceiptVoucher link from the cash account side; a separate family below reaches
		''' currencies through the same voucher type from the customer side.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Fills in zero page values and forwards to the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged fetch for this link; the DAO receives this collection, its transaction and its
		''' entity factory.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch form that reads MaxNumberOfItemsToReturn and SortClauses from the collection
		''' when called.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch overload; both shorter prefetch calls for this link route through
		''' it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' CustomerPaymentVoucher link from the cash account side; the defaults are filled in the
		''' same way as in the families above.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Fills in zero page values and forwards to the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged, not Overridable; it clears the collection unless SuppressClearInGetMulti is True.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Uses the collection's current limit and sort with the caller's prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch fetch for the cash account and CustomerPaymentVoucher link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' CustomerCreditMemo link keyed by a credit memo purpose, not a cash account; the argument
		''' is typed only as IEntity, so nothing at compile time stops a different entity type from
		''' being passed.
		''' </summary>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal creditMemoPurposeInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort, zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged full overload for the credit memo purpose link.
		''' </summary>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The instance is forwarded untouched, so a null argument reaches the DAO as null;
			' this method does not check it.
			Return dao.GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, creditMemoPurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch overload using the collection's limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Clears unless suppressed, then has a new DAO run the prefetch fetch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, creditMemoPurposeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Customer-keyed family over CustomerReceiptVoucher; the defaults are filled in the same
		''' way as in the cash account families.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Zero page values added here before forwarding.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged, not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Reads the collection's limit and sort at call time.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable; a derived class overriding it also changes the shorter prefetch call above
		''' it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' CustomerDebitMemo link from the customer side; no cash account variant of this link
		''' appears in this class.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(ByVal customerInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Forwards with zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged full overload; clears first unless SuppressClearInGetMulti is True.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Uses the collection's current limit and sort with the supplied prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch fetch for the customer and CustomerDebitMemo link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerDebitMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Customer-keyed CustomerPaymentVoucher family, matching the cash account one above but
		''' filtered on the customer.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Forwards with zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

		''' <summary>
		''' Paged, not Overridable.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Forwards to the Overridable prefetch overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Clears unless suppressed, then fetches through a new DAO inside the collection's
		''' transaction.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Customer and CustomerCreditMemo link: if MaxNumberOfItemsToReturn is 0 and SortClauses
		''' is Nothing, those values are forwarded as they are, together with page number 0 and page
		''' size 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort, with 0 for page number and page size, forwarded to the
		''' five-argument overload of this link.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean
			
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0,	0)
		End Function

	End Class

End Namespace
