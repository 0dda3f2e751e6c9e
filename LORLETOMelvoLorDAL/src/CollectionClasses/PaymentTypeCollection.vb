Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections.Generic

Namespace CollectionClasses
	<Serializable()> _
	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)
		''' <summary>
		''' Fetched rows are built by PaymentTypeEntityFactory, so every GetMulti call on a
		''' collection made this way yields PaymentTypeEntity objects.
		''' </summary>
		Public Sub New()
			MyBase.New(New PaymentTypeEntityFactory())
		End Sub
		''' <summary>
		''' Starts with the given entities and the default factory. The first GetMulti call drops
		''' them again unless SuppressClearInGetMulti is set beforehand.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of PaymentTypeEntity))
			MyBase.New(New PaymentTypeEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		''' <summary>
		''' Every GetMulti method here passes EntityFactoryToUse to the DAO, so the factory given
		''' here decides which objects are created for fetched rows.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' The class is marked Serializable, so deserialization needs this constructor. It hands
		''' the stored state to the base class, which restores the collection.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, so a limit or
			' sort set on the collection earlier still applies. Zero for both page number and page
			' size turns paging off in LLBLGen, so this fetches every matching row up to the
			' limit.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort given here apply to this call only. They are passed straight
			' through, and the collection's MaxNumberOfItemsToReturn and SortClauses properties
			' stay as they were.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless SuppressClearInGetMulti is set, earlier contents are dropped first, so the
			' collection holds only this fetch's result. With the flag set, new rows are appended
			' to what is already there. The clear runs before the query, so if the fetch fails the
			' old contents are already gone.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on every call rather than kept on the collection.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Me is passed as the target, so the DAO fills this instance itself. Me.Transaction
			' lets the query run inside the collection's transaction when one is set. The Boolean
			' from the DAO is returned unchanged.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' A prefetch path can only be combined with a limit and sort, not with paging. This
			' overload therefore goes to the four-argument prefetch overload, using the
			' collection's own limit and sort.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This overload is Overridable, and the two-argument prefetch overload routes through
			' it, so an override changes both. The clear rule is the same as in the paging
			' overload.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Same fill as the paging path, but the related entities named in prefetchPathToUse
			' are loaded along with the payment types.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' Same defaults as the withdrawal overloads: the collection's limit and sort, with
			' zero page number and size so nothing is paged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort apply to this call only, and paging stays off.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears first unless SuppressClearInGetMulti is set. Collecting payment types from
			' more than one relation into one collection therefore needs the flag set before the
			' second call.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' No paging is possible with a prefetch path. The collection's limit and sort are
			' used.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, and the two-argument prefetch overload for this relation goes through
			' it, so an override covers both.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' Defaults to the collection's limit and sort, with paging off through zero page
			' number and size.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' An explicit limit and sort for this call only, still without paging.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Earlier contents are cleared before the query unless SuppressClearInGetMulti is set,
			' even if the query then fails.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Forwards to the four-argument prefetch overload with the collection's limit and
			' sort. A prefetch path cannot be combined with paging.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable entry point for prefetch fetches over this relation. The two-argument
			' overload reaches the DAO only through here.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity) As Boolean
			' Salary details are linked through the same accountChequeInstance parameter as the
			' vouchers. The defaults are the collection's limit and sort, with paging off.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort apply to this call only, and page number and size stay zero.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears before querying unless SuppressClearInGetMulti is set, so appending to an
			' earlier result needs that flag.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch route takes the collection's limit and sort and cannot be paged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' An override here also changes the two-argument prefetch overload for salary details,
			' which calls this one.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' Uses the collection's own limit and sort, with paging off through zero page number
			' and size.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The explicit limit and sort are not stored on the collection.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Existing contents are removed before the DAO call unless SuppressClearInGetMulti is
			' set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch overloads always take the non-paging route, here with the collection's
			' limit and sort.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, and the two-argument prefetch overload depends on it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity) As Boolean
			' Defaults to the collection's limit and sort, with zero page number and size so the
			' whole result up to the limit is fetched.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort are for this call only, and paging stays off.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears before the query unless SuppressClearInGetMulti is set. Results from another
			' relation are lost unless that flag is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch path comes with the collection's limit and sort, and no paging.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="accountChequeInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, and the two-argument prefetch overload for miscellaneous payments goes
			' through it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			' The bank-side relations take bankInstance instead of a cheque. The defaults are
			' otherwise the same: the collection's limit and sort, with paging off.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort apply to this call only, with zero page number and size.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Same clear rule as the cheque relations, so mixing bank and cheque results in one
			' collection needs SuppressClearInGetMulti.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch with the collection's limit and sort. Paging cannot be combined with a
			' prefetch path.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, and the two-argument prefetch overload for vendor receipt vouchers
			' calls it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			' Uses the collection's limit and sort, with zero page number and size so nothing is
			' paged.
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The explicit limit and sort do not change the collection's properties.
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears before querying unless SuppressClearInGetMulti is set, even if the fetch then
			' fails.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <param name="prefetchPathToUse">The eager fetch prefetch path to use which is used to fetch the data into the related entities.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Forwards the prefetch path with the collection's limit and sort, without paging.
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, and the two-argument prefetch overload for employee receipt vouchers
			' goes through it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity) As Boolean
			' Defaults to the collection's limit and sort, with paging off through zero page
			' number and size.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>M:N Related Entity data retrieval in a collection</summary>
		''' <param name="bankInstance">Related entity which is the other end of the many-to-many relation.</param>
		''' <returns>true on success, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort apply to this call only. Page number and size are passed as zero,
			' as in the other three-argument overloads.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	End Class
End Namespace
