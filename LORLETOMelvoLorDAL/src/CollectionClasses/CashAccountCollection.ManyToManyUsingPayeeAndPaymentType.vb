Namespace CollectionClasses
Partial Public Class CashAccountCollection
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CashAccountEntity)


    ''' <summary>
    ''' Paged load of the cash accounts linked to the given employee purpose through
    ''' EmployeeReceiptVoucher rows. Page numbers count from 1, so pageNumber 3 with pageSize 20
    ''' asks for rows 41 to 60 of the sorted result. There is no overload that takes both paging and
    ''' a prefetch path, so a caller must pick one.
    ''' </summary>
    Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clearing runs before the fetch, so if the DAO call returns False or throws, the
			' earlier contents are already gone. With SuppressClearInGetMulti set, the fetched
			' rows are added after the items already held, and the same account can then appear
			' twice.
			Me.Clear()
		End If 

		' A new DAO is made on every call and kept only in this local, so nothing carries over
		' between fetches.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The DAO fills this same collection in place. The collection's transaction is passed so
		' the read joins it, and EntityFactoryToUse builds each row, so a replaced factory changes
		' the entity type produced here. The Boolean comes back from the DAO unchanged.
		Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "EmployeePurposeEntity" which are related via a relation of type "EmployeeReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="employeePurposeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, so set them before
        ' calling. The Overridable four-argument overload does the work, so a subclass that
        ' overrides it also changes this call.
        Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "EmployeePurposeEntity" which are related via a relation of type "EmployeeReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="employeePurposeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Same clear-before-fetch rule as the paged form. A failed fetch leaves the collection
			' empty unless clearing is suppressed.
			Me.Clear()
		End If 

		' A fresh DAO is made for every call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The prefetch path is handed to the DAO with the main query, and no page arguments are
		' passed. The result is the DAO's own success flag.
		Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' This is the shortest entry for the EmployeeSalaryDetail link. It takes the collection's own
    ''' limit and sort order and fetches without paging.
    ''' </summary>
    Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Passing 0 for both page number and page size means unpaged in LLBLGen, so every matching
        ' row up to the item limit is loaded.
        Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The caller supplies the limit and sort, but paging stays off (0, 0). The call goes through
    ''' the paged overload, so any change there affects this one too.
    ''' </summary>
    Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' This is the one overload that does the fetch for this link; the shorter forms route to it.
    ''' The instance is typed only as IEntity, so the compiler does not check that an employee
    ''' salary entity is passed.
    ''' </summary>
    Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clearing happens before the fetch, so a failed fetch leaves the collection empty. If
			' clearing is suppressed, the results are added after the existing items.
			Me.Clear()
		End If 

		' The DAO is created per call and never cached on the collection.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Order of arguments matters: transaction, target collection, limit, sort, factory, filter
		' entity, then page number and page size. Swapping pageNumber and pageSize still compiles,
		' because both are Integer.
		Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "EmployeeSalaryEntity" which are related via a relation of type "EmployeeSalaryDetail" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="employeeSalaryInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards with the collection's stored limit and sort order. Overriding the four-argument
        ' form in a subclass changes this path as well.
        Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "EmployeeSalaryEntity" which are related via a relation of type "EmployeeSalaryDetail" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="employeeSalaryInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' If the fetch fails after this clear, the collection ends up empty, not back at its
			' earlier state.
			Me.Clear()
		End If 

		' A new DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch form: related entities named by the path are loaded with the cash accounts.
		' This form never pages.
		Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Shortest form for the payee link through MiscellaneousPayment. It uses the stored limit and
    ''' sort order, and does not page.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Page number and page size of 0 keep the query unpaged.
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Explicit limit and sort, still unpaged. It routes through the paged overload.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' All non-prefetch loads for the payee and MiscellaneousPayment link end here. The payee
    ''' argument is only typed as IEntity, so the right entity type is the caller's duty.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clear-before-fetch: on failure the old contents are lost. With
			' SuppressClearInGetMulti the rows are appended instead.
			Me.Clear()
		End If 

		' Fresh DAO for this call only.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The collection passes itself as the target, and passes its transaction and entity
		' factory. The Boolean is returned as the DAO gives it.
		Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PayeeEntity" which are related via a relation of type "MiscellaneousPayment" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="payeeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Uses the stored MaxNumberOfItemsToReturn and SortClauses, and goes through the
        ' Overridable prefetch overload.
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PayeeEntity" which are related via a relation of type "MiscellaneousPayment" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="payeeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' The same clearing rule as the other loads. A failure after this point leaves the
			' collection empty.
			Me.Clear()
		End If 

		' One DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The prefetch path rides along with the main fetch, and no page values are sent.
		Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Payee filtered through Withdrawal rows, not MiscellaneousPayment. The same payee can give a
    ''' different set of accounts here. Uses the stored limit and sort order, with no paging.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Zero page number and zero page size mean no paging.
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Caller's limit and sort, no paging. Any change to the paged overload changes this one too.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payee and Withdrawal link, which the shorter forms call.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clearing comes first, so a failed fetch leaves nothing behind unless clearing is
			' suppressed.
			Me.Clear()
		End If 

		' The DAO is local to this call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The argument order matches every other paged call in this class. The transaction and
		' entity factory come from the collection.
		Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PayeeEntity" which are related via a relation of type "Withdrawal" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="payeeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards with the collection's stored settings to the Overridable prefetch overload.
        Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PayeeEntity" which are related via a relation of type "Withdrawal" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="payeeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Previous contents are dropped before the fetch, even if the fetch then fails.
			Me.Clear()
		End If 

		' New DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch load of the payee and Withdrawal link. It is never paged.
		Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Payment type filtered through CustomerReceiptVoucher rows. Uses the stored limit and sort
    ''' order, and does not page.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Page values of 0 and 0 mean an unpaged fetch.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Caller-chosen limit and sort, unpaged, routed through the paged overload.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payment type and CustomerReceiptVoucher link.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clear before fetch. With SuppressClearInGetMulti set, the results add to what is
			' already held.
			Me.Clear()
		End If 

		' The DAO is made here and dropped when the call returns.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' The fetch fills this collection and uses its transaction and entity factory.
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "CustomerReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Uses the stored limit and sort order, and goes through the Overridable prefetch
        ' overload.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "CustomerReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' A failed fetch after this clear leaves the collection empty.
			Me.Clear()
		End If 

		' New DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch load. No page arguments exist on this path.
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' The payment type link through Withdrawal is a separate relation from the payee and
    ''' Withdrawal link above. Uses the stored limit and sort order, unpaged.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' 0 and 0 for page number and page size keep the query unpaged.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Explicit limit and sort, still unpaged.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payment type and Withdrawal link.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clearing comes before the fetch, so on failure the old items are already gone.
			Me.Clear()
		End If 

		' DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Same argument order as the other paged calls. pageNumber and pageSize are both Integer,
		' so a swap would not be caught.
		Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "Withdrawal" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards with the stored limit and sort to the Overridable prefetch overload.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "Withdrawal" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' The same clear-first rule applies.
			Me.Clear()
		End If 

		' Fresh DAO.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch load of the payment type and Withdrawal link. It is never paged.
		Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Payment type filtered through CustomerPaymentVoucher rows. Uses the stored limit and sort
    ''' order, and does not page.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Zero page values mean no paging.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Caller's limit and sort, no paging.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payment type and CustomerPaymentVoucher link.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' If the fetch fails after this clear, the collection stays empty.
			Me.Clear()
		End If 

		' The DAO is not kept after the call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Fills this collection inside its transaction, using its entity factory.
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "CustomerPaymentVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Stored limit and sort order, passed to the Overridable prefetch overload.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "CustomerPaymentVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clear-before-fetch again: a failure loses the earlier contents.
			Me.Clear()
		End If 

		' New DAO per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch form. No paging.
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Payment type filtered through VendorReceiptVoucher rows. Uses the stored limit and sort
    ''' order, unpaged.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Page number and page size of 0 turn paging off.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Explicit limit and sort, unpaged, routed through the paged overload.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payment type and VendorReceiptVoucher link.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clearing first means a failed fetch leaves the collection empty, unless clearing is
			' suppressed.
			Me.Clear()
		End If 

		' DAO made per call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Fills this collection using its transaction and entity factory.
		Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "VendorReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards with the stored limit and sort to the prefetch overload that takes them.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


	''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "VendorReceiptVoucher" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specifies the order in which the items should be returned by the DBMS.</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' The old contents are dropped before the fetch runs.
			Me.Clear()
		End If 

		' Fresh DAO.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Prefetch load of the payment type and VendorReceiptVoucher link, never paged.
		Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Payment type filtered through EmployeeSalaryDetail rows, the same link table used for the
    ''' employee salary load above. Uses the stored limit and sort order, unpaged.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' 0 and 0 keep the fetch unpaged.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' Caller's limit and sort, no paging.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>
    ''' The working overload for the payment type and EmployeeSalaryDetail link.
    ''' </summary>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' First we will clear the current collection
		If (Not Me.SuppressClearInGetMulti) Then
			' Clear before fetch. A failure leaves the collection empty, and suppressing the clear
			' appends the results.
			Me.Clear()
		End If 

		' The DAO is local to this call.
		Dim dao As DaoClasses.CashAccountDAO = FactoryClasses.DAOFactory.CreateCashAccountDAO()

		' Fills this collection within its transaction, using its entity factory. The DAO's
		' Boolean is returned unchanged.
		Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CashAccountCollection with the objects of type "PaymentTypeEntity" which are related via a relation of type "EmployeeSalaryDetail" using a relation of type 'm:n'. 
    ''' This method uses a prefetch path to specify which information to eagerly fetch.
    ''' </summary>
    ''' <param name="paymentTypeInstance">SD.LLBLGen.Pro.ORMSupportClasses.IEntity to use as a filter for the CashAccountEntity objects to return</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
    ''' <returns>true if succeeded, false otherwise.</returns>
    Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards with the collection's stored limit and sort order to the four-argument prefetch
        ' form for this link.
        Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
    End Function


End Class
End Namespace
