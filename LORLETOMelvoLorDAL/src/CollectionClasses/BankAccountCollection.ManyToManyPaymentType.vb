' Fills a BankAccountEntity collection with the bank accounts linked to one payment type through
' an intermediate entity, such as withdrawals, vouchers, salary details or miscellaneous payments
' and revenue. Each intermediate entity gets its own group of overloads. The shorter overloads
' fill in the collection's own MaxNumberOfItemsToReturn and SortClauses, and zero paging values
' where they need them, then hand off to a paging or prefetch overload. Those overloads optionally
' empty the collection, obtain a BankAccountDAO from DAOFactory and let it load rows into this
' collection, using the collection's Transaction and EntityFactoryToUse. The Boolean result is
' whatever the DAO returns.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	Partial Public Class BankAccountCollection
		Inherits EntityCollectionBase(Of BankAccountEntity)

		''' <summary>
		''' Loads into this collection the bank accounts reached from paymentTypeInstance through
		''' CustomerPaymentVoucher rows, optionally with a prefetch path for related entities. Being
		''' Overridable, a subclass can replace it. Nothing here checks paymentTypeInstance, the
		''' limit or the sort clauses, so they reach the DAO as given.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing happens before the DAO call, so with SuppressClearInGetMulti False the old
			' contents are gone even if the fetch then fails. With it True, the existing entities
			' stay and the DAO adds its results to them.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is taken from the factory on every call, and the collection keeps no DAO
			' in a field between calls.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' Passing Me makes the DAO fill this collection in place. Me.Transaction enlists the
			' read in the collection's current transaction, and Me.EntityFactoryToUse decides
			' which entity objects are built for the rows.
			Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the simplest Withdrawal overload. The limit and sort order are read from the
		''' collection's properties at call time, so set MaxNumberOfItemsToReturn and SortClauses
		''' before calling if they should differ from what the collection already holds.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity) As Boolean
			' Example: with MaxNumberOfItemsToReturn set to 50, this becomes a call to the paging
			' overload with (paymentTypeInstance, 50, SortClauses, 0, 0). It therefore clears and
			' fetches exactly as that overload does.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' This keeps the caller's limit and sort but still routes through the paging overload,
		''' with zero for both page number and page size.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paging path for Withdrawal, and the one the shorter Withdrawal overloads end
		''' in. It is not Overridable, so a subclass that overrides only the prefetch variant does
		''' not change this path. No overload in this file takes both paging values and a prefetch
		''' path.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' pageNumber and pageSize go to the DAO untouched. For example, page 3 with size 20
			' arrives as 3 and 20, and zero or negative values are not rejected here.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Only the prefetch path comes from the caller; the limit and sort again come from the
		''' collection's properties. The call lands in the Overridable four-argument variant, so an
		''' override of that method also governs this shortcut.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch path for Withdrawal: optional clear, then the DAO fetch
		''' with the prefetch path instead of paging values.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The DAO's Boolean result is passed back unchanged.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The VendorReceiptVoucher group repeats the Withdrawal pattern. This overload takes the
		''' collection's limit and sort and routes to the paging overload with both paging values at
		''' zero.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paging endpoint for VendorReceiptVoucher. The clear-then-fetch order is the
		''' same as for Withdrawal, so a failed fetch leaves the collection already emptied unless
		''' clearing is suppressed.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This shortcut reaches the Overridable prefetch variant below.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch endpoint for VendorReceiptVoucher.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The MiscellaneousPayment group starts here and follows the same pattern. Only the
		''' intermediate entity differs, which selects a different DAO method.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the MiscellaneousPayment paging endpoint, where the three shorter overloads
		''' above it finish.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the MiscellaneousPayment prefetch endpoint. Overriding it also changes the
		''' two-argument prefetch shortcut above.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The EmployeePaymentVoucher group uses the collection's current limit and sort with
		''' paging values of zero.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the EmployeePaymentVoucher prefetch endpoint, and the only method in its group
		''' that can be overridden.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The EmployeeSalaryDetail group links bank accounts to the payment type through salary
		''' detail rows, using the same delegation chain.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the EmployeeSalaryDetail prefetch endpoint. SuppressClearInGetMulti decides
		''' whether earlier contents survive.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The MiscellaneousRevenue group follows the same pattern; the limit and sort are taken
		''' from the collection properties when the call is made.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch endpoint for MiscellaneousRevenue.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The VendorPaymentVoucher group follows the same pattern, routing to its paging overload
		''' with zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the VendorPaymentVoucher prefetch endpoint; it clears the collection first and
		''' then fetches.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The EmployeeReceiptVoucher group starts here and follows the same delegation.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch endpoint for EmployeeReceiptVoucher.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This CustomerReceiptVoucher overload behaves like the other single-argument overloads.
		''' It reads the collection's limit and sort and does no clearing or fetching itself.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' This delegates to the five-argument CustomerReceiptVoucher overload, passing zero
			' for both page number and page size.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

	End Class
End Namespace
