Namespace CollectionClasses
Partial Public Class CurrencyCollection
    Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntity)

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' The remark names ReceiptVoucher as the filter table, but this family calls the DAO's
        ' ViaCustomerReceiptVoucher methods and not the ViaReceiptVoucher ones. The two families
        ' are not interchangeable. This overload forwards the collection's own
        ' MaxNumberOfItemsToReturn and SortClauses to the worker below.
        Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' The collection is emptied here, before the DAO runs, so a fetch that fails or returns
        ' False leaves it empty rather than holding the previous results. When
        ' SuppressClearInGetMulti is True, the existing entities are kept and the fetched rows are
        ' added to them, so repeated calls make the collection grow.
        If Not SuppressClearInGetMulti Then
            ' Clearing has to happen before the DAO call, because the DAO fills this same
            ' instance. Clearing afterwards would throw away the rows just loaded.
            Me.Clear()
        End If

        ' A new DAO is created on every call. Nothing from this factory call is kept between
        ' fetches, so each GetMulti call stands alone.
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Me is passed as the target, so the DAO fills this collection in place. Transaction is
        ' passed so the read runs inside any transaction the collection is enlisted in.
        ' EntityFactoryToUse decides which entity instances are created for each row. The Boolean
        ' result comes straight from the DAO.
        Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' The collection's current MaxNumberOfItemsToReturn and SortClauses properties are used,
        ' so any limit or sort set on the collection applies to this fetch. Page number 0 and page
        ' size 0 request no paging.
        Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' The caller's limit and sort replace the collection's properties for this call only; the
        ' properties themselves are not changed. The zeros still mean no paging.
        Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' The clear-unless-suppressed rule is the same as in the other workers. With suppression
        ' off, a failed paged fetch leaves the collection empty.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        ' A new DAO is created per call, as in the other workers.
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The paged overloads take no prefetch path, and the prefetch overloads take no page
        ' arguments. No overload here does both, so a caller that needs related entities and
        ' paging cannot get both from one call.
        Return dao.GetMultiUsingBankCollectionViaReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Forwards the collection's current limit and sort properties together with the prefetch
        ' path. No page arguments exist on this path, so the whole filtered set is loaded, subject
        ' only to the limit.
        Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Emptying happens before the fetch, as in the other workers, so an empty or failed result
        ' leaves no earlier entities behind unless clearing is suppressed.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The prefetch path goes to the DAO together with the Bank filter. Related entities are
        ' loaded as part of this same fetch, under the same Transaction.
        Return dao.GetMultiUsingBankCollectionViaReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through EmployeeReceiptVoucher. It uses the collection's limit and sort
        ' properties, and 0, 0 for page number and size.
        Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Uses the caller's limit and sort. The zeros keep the fetch unpaged.
        Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' Clearing must come before the DAO call for the same reason as above: the DAO writes into
        ' this instance.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The filter entity is passed to the DAO unchanged. This method does no type or null check
        ' on bankInstance.
        Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch variant. The limit and sort come from the collection's properties, and there
        ' are no page arguments.
        Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' With SuppressClearInGetMulti set, earlier contents stay and the prefetched graph is
        ' added to them.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Calls the EmployeeReceiptVoucher DAO method with the Bank filter. The result comes from
        ' the DAO.
        Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:PaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through PaymentVoucher, using the collection's own limit and sort.
        Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:PaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Caller-supplied limit and sort, with no paging.
        Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:PaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' The collection is emptied first unless clearing is suppressed, so a False result leaves
        ' it empty.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The page number and page size are passed through untouched. This method applies no range
        ' check to them.
        Return dao.GetMultiUsingBankCollectionViaPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:PaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload. It reads MaxNumberOfItemsToReturn and SortClauses at call time, so
        ' changing them later does not affect a fetch already made.
        Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related Bank table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:PaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Same clear-before-fetch order as every other worker in this class.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The prefetch path, transaction and entity factory go to the DAO together, as in the
        ' other prefetch workers.
        Return dao.GetMultiUsingBankCollectionViaPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' The BankAccount families mirror the Bank ones. This overload filters currencies on a
        ' bank account through EmployeeReceiptVoucher, unpaged.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' The caller's limit and sort apply to this call only. The zeros mean no paging.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' The collection is emptied before the fetch unless SuppressClearInGetMulti is True.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The bank account entity is the filter. Like the Bank overloads, it is typed as IEntity,
        ' so the parameter type does not limit which entity is passed.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload using the collection's limit and sort properties.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Clearing comes before the DAO call, so a failed fetch leaves the collection empty.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Transaction and EntityFactoryToUse come from the collection, so this fetch joins its
        ' transaction and uses its factory.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeePaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through EmployeePaymentVoucher, using the collection's limit and sort.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeePaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Caller-supplied limit and sort, still unpaged.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeePaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' Same clearing rule: contents are kept only when SuppressClearInGetMulti is True.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Paged fetch with no prefetch path, as with the other paged workers.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeePaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload. It has no page arguments.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeePaymentVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Clearing happens before the fetch, as elsewhere in this class.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Calls the DAO's EmployeePaymentVoucher method with the prefetch path.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeSalaryDetail
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through EmployeeSalaryDetail, using the collection's limit and sort.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeSalaryDetail
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Caller-supplied limit and sort, with 0, 0 meaning no paging.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeSalaryDetail
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' The collection is emptied unless clearing is suppressed, before the DAO fills it.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The page arguments are passed through as given.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeSalaryDetail
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload using the collection's properties.
        Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:EmployeeSalaryDetail
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Same clear-before-fetch order as the other workers.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Prefetch fetch through EmployeeSalaryDetail, under the collection's Transaction.
        Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Like the Bank version, this family calls the DAO's ViaCustomerReceiptVoucher methods
        ' even though the remark names ReceiptVoucher.
        Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Caller-supplied limit and sort, with no paging.
        Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' Contents are kept only when SuppressClearInGetMulti is True.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Paged fetch filtered on the bank account through the CustomerReceiptVoucher relation.
        Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload forwarding the collection's limit and sort.
        Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:ReceiptVoucher
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Clearing comes first, so a failed fetch leaves the collection empty.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' The prefetch path goes to the DAO together with the bank account filter.
        Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:BankDeposit
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through BankDeposit, using the collection's limit and sort.
        Return GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:BankDeposit
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' The caller's limit and sort override the collection's for this call only.
        Return GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:BankDeposit
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
        ' The collection is emptied before the fetch unless SuppressClearInGetMulti is True.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Paged fetch through BankDeposit with no prefetch path.
        Return dao.GetMultiUsingBankAccountCollectionViaBankDeposit(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:BankDeposit
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Prefetch overload using the collection's properties.
        Return GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:BankDeposit
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaBankDeposit(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse as SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' Same clear-before-fetch order as the other workers.
        If Not SuppressClearInGetMulti Then
            Me.Clear()
        End If

        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CurrencyDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateCurrencyDAO()
        ' Calls the DAO's BankDeposit method with the prefetch path and the collection's
        ' Transaction.
        Return dao.GetMultiUsingBankAccountCollectionViaBankDeposit(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:MiscellaneousRevenue
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Unpaged fetch through MiscellaneousRevenue, using the collection's limit and sort.
        Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
    End Function

    ''' <summary>Gets the contents of this collection filtered on the related BankAccount table in a many to many relation.</summary>
    ''' <remarks>Table used in filter:MiscellaneousRevenue
    '''</remarks>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
        ' Caller-supplied limit and sort. Page number 0 and page size 0 request no paging.
        Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
    End Function

End Class
End Namespace
