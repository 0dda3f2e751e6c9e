' Fills this payment type collection with the payment types that a PaymentTypeDAO finds for one
' given bank account, bank deposit or cash account, reached through the linking entity named after
' "Via" in each method. Most relations get several overloads: short forms supply the collection's
' own MaxNumberOfItemsToReturn and SortClauses, and page number and page size of 0, then hand off
' to a full overload. A full overload empties the collection unless SuppressClearInGetMulti is
' set, creates a new DAO from DAOFactory, and passes it the collection itself with its Transaction
' and EntityFactoryToUse. The Boolean result comes straight from the DAO, and each full overload
' takes either paging values or a prefetch path, never both.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)

#Region "GetMulti Many To Many code"

#Region "GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher"

		''' <summary>
		''' This is the only entry point for the EmployeePaymentVoucher link. It has no paged form
		''' and no short forms, so callers must pass a limit and sort clauses themselves, for
		''' example the collection's own MaxNumberOfItemsToReturn and SortClauses.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Without this step, entities from an earlier fetch would still be in the collection
			' when the DAO fills it. Setting SuppressClearInGetMulti hands the collection to the
			' DAO with whatever it already holds, for example payment types fetched earlier for
			' another bank account.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' A fresh DAO is created on every call and never stored, so no DAO state carries over
			' from one fetch to the next.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' Me is the collection the DAO fills. Passing Me.Transaction lets the read take part
			' in whatever transaction the collection currently has. bankAccountInstance is typed
			' only as IEntity and is not checked here, so any entity reaches the DAO as given.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function

#End Region

#Region "GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail"

		''' <summary>
		''' Worked case: with MaxNumberOfItemsToReturn set to 50 on the collection, this call
		''' becomes (bankAccountInstance, 50, Me.SortClauses, 0, 0). It then runs the paged overload
		''' below with page number and page size both 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		''' <summary>
		''' This form keeps the caller's limit and sort but fixes page number and page size at 0. A
		''' caller who wants a specific page must use the five-argument overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' Both short forms above end here. This paged overload is not Overridable, unlike the
		''' prefetch overload further down, so a subclass cannot replace the paged path.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			' The same clearing rule applies page by page. Fetching page 2 after page 1 leaves
			' only page 2's rows unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' pageNumber and pageSize go to the DAO without any range check, so zero or negative
			' values are passed through unchanged.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function


		''' <summary>
		''' The fourth argument is an IPrefetchPath, so overload resolution picks the four-argument
		''' prefetch overload. Because that target is Overridable and called through Me, a subclass
		''' override also handles this short form.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' Subclasses can override this method to change how salary-detail fetches with a prefetch
		''' path run. The paged variant above is not affected by such an override.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' Passing the prefetch path lets the DAO load related entities along with the payment
			' types, but this call sends no page number or page size.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher"

		''' <summary>
		''' This is the CustomerReceiptVoucher counterpart of the single-argument form. The page
		''' number and page size are 0, and the limit and sort come from the collection's current
		''' settings.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' All customer-receipt short forms converge on this paged overload. That keeps one place
		''' where clearing and the DAO call happen for the non-prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' This uses the DAO's CustomerReceiptVoucher method. Only the method name and the
			' related instance differ from the salary-detail call, while the collection,
			' transaction and factory arguments are the same.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function


		''' <summary>
		''' Resolves to the Overridable four-argument overload below because its last argument is a
		''' prefetch path rather than two integers.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' This is the prefetch entry for customer receipt vouchers. Clearing happens here too, so
		''' a prefetch fetch replaces earlier contents just as a paged fetch does.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher"

		''' <summary>
		''' Forwards to the five-argument VendorReceiptVoucher overload with the collection's limit
		''' and sort settings and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' This is the paged VendorReceiptVoucher fetch. It has the same steps as the other paged
		''' overloads: clear unless suppressed, make a DAO, and hand over the collection plus paging
		''' values.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' The prefetch variant for vendor receipt vouchers is Overridable, so the two-argument
		''' prefetch form routes through any subclass override.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher"

		''' <summary>
		''' This fetch links bank accounts through VendorPaymentVoucher. A separate cash-account
		''' group further down uses the same linking name but calls a different DAO method, so the
		''' two are not interchangeable.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' Like the other paged overloads, this one returns whatever Boolean the DAO reports and
		''' adds no result handling of its own.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' This is the bank-account prefetch fetch via VendorPaymentVoucher. Its arguments follow
		''' the same order as the other prefetch calls: transaction, target collection, limit, sort,
		''' factory, related entity, path.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail"

		''' <summary>
		''' The related entity here is a bank deposit rather than an account. The forwarding pattern
		''' is unchanged: the collection's limit and sort, plus page number and page size of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(ByVal bankDepositInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(bankDepositInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(ByVal bankDepositInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(bankDepositInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' This is the paged fetch through BankDepositDetail. The parameter is named
		''' bankDepositInstance but is still accepted as any IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(ByVal bankDepositInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' EntityFactoryToUse is passed so the DAO builds entities with the collection's own
			' factory rather than one chosen here.
			Return dao.GetMultiUsingBankDepositCollectionViaBankDepositDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankDepositInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(ByVal bankDepositInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(bankDepositInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' The Overridable prefetch fetch for bank deposit details is also the target of the
		''' two-argument prefetch form above.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankDepositCollectionViaBankDepositDetail(ByVal bankDepositInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingBankDepositCollectionViaBankDepositDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankDepositInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal"

		''' <summary>
		''' This starts the cash-account relations. The Withdrawal link gets the same short forms,
		''' defaulting to the collection's settings and zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		''' <summary>
		''' All Withdrawal fetches without a prefetch path run through this overload. It is the
		''' place to change paging behaviour for this link.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' The prefetch fetch via Withdrawal is Overridable. The collection is cleared first unless
		''' SuppressClearInGetMulti is set.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher"

		''' <summary>
		''' This is the cash-account side of VendorPaymentVoucher, distinct from the bank-account
		''' group above. It forwards to the paged overload with zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			' This calls GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher on the DAO,
			' with cashAccountInstance placed where the bank-account version passes its account.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher"

		''' <summary>
		''' Cash-account fetch via VendorReceiptVoucher, using the collection's current limit and
		''' sort clauses.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal pageNumber As Integer, _
														ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

		End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function


		''' <summary>
		''' The prefetch fetch for cash accounts via vendor receipt vouchers. Overriding it also
		''' changes the two-argument prefetch short form.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression, _
														ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()

			Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

		End Function


#End Region

#Region "GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment"

		''' <summary>
		''' The MiscellaneousPayment link has only these two short forms, and neither takes a
		''' prefetch path. This form forwards with the collection's limit and sort and page values
		''' of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function


		''' <summary>
		''' This form keeps the caller's limit and sort and passes 0 for both page number and page
		''' size.
		''' </summary>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, _
														ByVal maxNumberOfItemsToReturn As Int64, _
														ByVal sortClauses As ISortExpression) As Boolean

			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


#End Region

#End Region

	End Class
End Namespace
