Imports System
Imports System.Data.SqlTypes
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
Partial Public MustInherit Class BankAccountEntityBase
    Inherits CommonEntityBase

#Region "Related Collection Retrieval"

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountChequeCollection
        ' The query runs only when the collection has never been loaded, when forceFetch is set,
        ' or when the always-fetch flag is on. Otherwise the cached collection comes back
        ' unchanged. No query runs during serialization, deserialization or design mode, even with
        ' forceFetch. In that case the caller gets whatever the collection already holds, which
        ' may be empty.
        If (Not _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' Enlisting the collection makes its query run on this entity's transaction, so it
            ' sees the same uncommitted rows. The ParticipatesInTransaction check stops a repeat
            ' fetch from adding the collection to the transaction a second time.
            If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_accountChequeCollectionViaMiscellaneousPayment)
            End If
            ' A new predicate is built on every fetch, so StrBankAccountId is read now. Changing
            ' the key after a load affects only the next fetch.
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The predicate names the bank account under the alias 'BankAccountEntity__'. It
            ' restricts the result only if the relations used for this field join the bank account
            ' under that same alias. Renaming one side alone breaks the filter.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch the collection is not cleared first. Items already in it,
            ' including unsaved changes, stay, and fetched rows are added to them. With forceFetch
            ' it is cleared, and those changes are discarded.
            _accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
            ' Nothing here means keep the factory the collection already uses.
            If Not entityFactoryToUse Is Nothing Then
                _accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
            End If
            ' The name passed to GetRelationsForField is this collection's own. Copying this block
            ' for another collection means changing the name as well as the field.
            _accountChequeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"))
            ' The suppression must last for this one load only. Resetting it here lets any other
            ' GetMulti call on this collection clear it as usual.
            _accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
            ' This is set only after GetMulti returns. If the query throws, the flag stays False
            ' and the next call retries.
            _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
        End If
        ' Every call returns the same instance, so all callers share it and see later loads and
        ' edits made through it.
        Return _accountChequeCollectionViaMiscellaneousPayment
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaMiscellaneousPayment'. These settings will be taken into account when the property AccountChequeCollectionViaMiscellaneousPayment is requested or GetMultiAccountChequeCollectionViaMiscellaneousPayment is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' These values are only stored and nothing is fetched here. They apply to the next query,
        ' which for a loaded collection means the next call with forceFetch or with the
        ' always-fetch flag on.
        _accountChequeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
        ' Example: a collection is already loaded with 40 cheques and the parameters are then set
        ' to 25 with a sorter. A call with forceFetch False still returns the 40. A call with True
        ' clears the collection and reloads at most 25, sorted.
        _accountChequeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'AccountChequeEntity'</returns>
    Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean) As AccountChequeCollection
        ' This passes the collection's current factory, so this overload never changes which
        ' factory builds the entities.
        Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountChequeCollection
        ' Same rules as the other loaders: load once unless forced or always-fetch is set, and
        ' skip loading during serialization, deserialization or design mode.
        If (Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' This enlists the collection at most once, so its query runs inside this entity's
            ' transaction.
            If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_accountChequeCollectionViaEmployeePaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The filter is rebuilt here, so the current StrBankAccountId is used. The alias must
            ' match the one the relations for this field give the bank account.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' A plain call merges fetched rows into the current contents. A forced call clears
            ' them, dropping unsaved changes.
            _accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            ' This collection's own field name selects its join path.
            _accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
            ' This keeps the no-clear setting from leaking into unrelated GetMulti calls on this
            ' collection.
            _accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
            ' This is set only after a successful load, so a failed query is retried on the next
            ' call.
            _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
        End If
        Return _accountChequeCollectionViaEmployeePaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeePaymentVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Stored for the next query only. An already loaded collection keeps its rows until a
        ' forced or always-fetch reload.
        _accountChequeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
        _accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'AccountChequeEntity'</returns>
    Public Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As AccountChequeCollection
        ' Reusing the collection's own factory leaves the factory unchanged.
        Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch, _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountChequeCollection
        ' A cached result is returned unless this is the first load, forceFetch is set, or
        ' always-fetch is on. Serialization, deserialization and design mode suppress the query
        ' entirely.
        If (Not _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' The collection joins this entity's transaction once, so both read through the same
            ' connection state.
            If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_accountChequeCollectionViaVendorPaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Filtering on the current key under the 'BankAccountEntity__' alias ties the rows to
            ' this bank account.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Not forcing keeps the current items and adds fetched ones. Forcing clears first.
            _accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _accountChequeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"))
            ' The flag goes back to False right after the load so later GetMulti calls clear
            ' normally.
            _accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
            ' A thrown query leaves this False, so the next call tries again.
            _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
        End If
        Return _accountChequeCollectionViaVendorPaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaVendorPaymentVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Changing sort or limit does not refetch. Call the loader with forceFetch True to apply
        ' them to a loaded collection.
        _accountChequeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
        _accountChequeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'AccountChequeEntity'</returns>
    Public Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean) As AccountChequeCollection
        ' The collection's existing factory is passed, so nothing changes about entity
        ' construction.
        Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch, _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'AccountChequeEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountChequeCollection
        ' Loads on first use, on forceFetch, or always. Never loads while serializing,
        ' deserializing or in design mode, where the current contents are returned.
        If (Not _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' Only a collection not yet in the transaction is added, which avoids double
            ' enlistment.
            If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_accountChequeCollectionViaCustomerPaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' A forced fetch discards current contents and unsaved edits. Otherwise fetched rows
            ' merge with them.
            _accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _accountChequeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"))
            ' The no-clear setting applies to this load alone.
            _accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
            ' Marked loaded only after GetMulti succeeds.
            _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
        End If
        Return _accountChequeCollectionViaCustomerPaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaCustomerPaymentVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Takes effect on the next actual query, not on calls that return the cached collection.
        _accountChequeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
        _accountChequeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'BankEntity'</returns>
    Public Function GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch As Boolean) As BankCollection
        ' Passing the collection's own factory keeps its entity type as configured.
        Return GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch, _bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
        ' The same caching rule holds for banks: query on first access, forceFetch, or
        ' always-fetch, and never during serialization, deserialization or design mode.
        If (Not _alreadyFetchedBankCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchBankCollectionViaMiscellaneousRevenue) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' This makes the bank query run inside this entity's transaction, enlisting the
            ' collection at most once.
            If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_bankCollectionViaMiscellaneousRevenue)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The key is read now, and the alias must agree with the one the bank relations use
            ' for the bank account.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forcing, banks already in the collection stay and fetched ones are added.
            _bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
            End If
            _bankCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"))
            ' This restores normal clearing for any later GetMulti call.
            _bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
            ' Left False if the query throws, so a failed load is retried.
            _alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
        End If
        Return _bankCollectionViaMiscellaneousRevenue
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaMiscellaneousRevenue'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersBankCollectionViaMiscellaneousRevenue(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' The maximum and sort order wait for the next real fetch. A value of 25 on a loaded
        ' collection changes nothing until a forced reload.
        _bankCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
        _bankCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'BankEntity'</returns>
    Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean) As BankCollection
        ' This overload leaves the factory as it is.
        Return GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
        ' Returns the cached banks unless never loaded, forced or always-fetch. Serialization,
        ' deserialization and design mode skip the query.
        If (Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_bankCollectionViaEmployeeReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' With forceFetch False, unsaved changes in the collection survive the load.
            _bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
            ' Scoped to this load only.
            _bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
        End If
        Return _bankCollectionViaEmployeeReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaEmployeeReceiptVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Stored only, with no query run here.
        _bankCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
        _bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'BankEntity'</returns>
    Public Function GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch As Boolean) As BankCollection
        Return GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch, _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
        ' Same load conditions as the other bank loaders.
        If (Not _alreadyFetchedBankCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_bankCollectionViaCustomerReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' A forced load clears the collection and loses unsaved edits.
            _bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _bankCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"))
            _bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
        End If
        Return _bankCollectionViaCustomerReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaCustomerReceiptVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersBankCollectionViaCustomerReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Applies from the next query on.
        _bankCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
        _bankCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'BankEntity'</returns>
    Public Function GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch As Boolean) As BankCollection
        Return GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch, _bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
        ' Loads only on first use, forceFetch or always-fetch, and never during serialization,
        ' deserialization or design mode.
        If (Not _alreadyFetchedBankCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaVendorReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_bankCollectionViaVendorReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Merge when not forced, clear when forced.
            _bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _bankCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"))
            _bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
        End If
        Return _bankCollectionViaVendorReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaVendorReceiptVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersBankCollectionViaVendorReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Not applied to rows already loaded.
        _bankCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
        _bankCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'BankEntity'</returns>
    Public Function GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As BankCollection
        Return GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch, _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'BankEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
        ' Same caching and suppression rules as the other loaders.
        If (Not _alreadyFetchedBankCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankCollectionViaVendorPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_bankCollectionViaVendorPaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Keeps existing items unless forceFetch is set.
            _bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _bankCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"))
            _bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
        End If
        Return _bankCollectionViaVendorPaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaVendorPaymentVoucher'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersBankCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Used on the next real query only.
        _bankCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
        _bankCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'CashAccountEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'CashAccountEntity'</returns>
    Public Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean) As CashAccountCollection
        ' Passes the collection's own factory, so the factory stays the same.
        Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch, _cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
    End Function

    ''' <summary>Retrieves all related entities of type 'CashAccountEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToMany() routine.</param>
    ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' Cash accounts follow the same rule: fetch on first use, forceFetch or always-fetch, and
        ' never while serializing, deserializing or in design mode.
        If (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
            ' Enlists the cash account collection in this entity's transaction once.
            If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
                MyBase.Transaction.Add(_cashAccountCollectionViaMiscellaneousRevenue)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The current key under the 'BankAccountEntity__' alias limits the cash accounts to
            ' this bank account.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' A forced fetch clears existing cash accounts and their unsaved edits. Otherwise
            ' fetched rows are added.
            _cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"))
            ' Restores normal clearing after this load.
            _cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
            ' Stays False if the query fails, so the next call retries.
            _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
        End If
        Return _cashAccountCollectionViaMiscellaneousRevenue
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousRevenue'.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousRevenue(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
        ' Does not refetch. Apply to a loaded collection with forceFetch True.
        _cashAccountCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
        _cashAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary>Retrieves all related entities of type 'CashAccountEntity' using a relation of type 'm:n'.</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
    ''' <returns>Filled collection with all related entities of type 'CashAccountEntity'</returns>
    Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As CashAccountCollection
        ' Passing the collection's current factory leaves entity construction unchanged.
        Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
    End Function

#End Region

End Class
End Namespace
