Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses


Namespace EntityClasses
Partial Public MustInherit Class BankAccountEntityBase
    Inherits CommonEntityBase

#Region "CollectionRelation delegates"

    ''' <summary> Gets the multi cashAccountCollectionViaEmployeeSalaryDetail (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' This loads on first use, on forceFetch, or on every call when the always-fetch flag is
        ' set; otherwise the cached collection is returned untouched. While the entity is being
        ' serialized, deserialized or used in a designer, no query runs even with forceFetch True,
        ' and the current contents are returned.
        If ( Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            ' This enlists the collection in the entity's transaction so the fetch runs on the
            ' same connection and transaction as the entity. The check stops the collection from
            ' being added twice on repeated fetches.
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaEmployeeSalaryDetail)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            ' The only filter is this bank account's key; the joins that reach cash accounts
            ' through salary details come from GetRelationsForField. The alias
            ' "BankAccountEntity__" names the bank-account side of those joins and is the same
            ' string in every fetch here, so it must change together with the relations, never
            ' alone.
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' When not forced, GetMulti keeps what the collection already holds and loads the
            ' fetched rows into it. When forced, the collection is cleared first, so unsaved
            ' changes to its items are discarded. An always-fetch reload without forceFetch
            ' therefore does not empty the list before loading.
            _cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
            ' Nothing leaves the collection's current factory in place. A factory given here stays
            ' on the collection for later fetches too.
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
            End If
            ' Sort clauses and the row limit set through
            ' SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail are applied by
            ' this call.
            _cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
            ' This is reset right after the fetch so later GetMulti calls made directly on the
            ' collection clear it as usual. If GetMulti throws, this line and the next are
            ' skipped. The flag then keeps the value set above and the collection stays marked
            ' unfetched, so the next call tries again.
            _cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
            ' This is marked only after GetMulti returns. From here on, calls without forceFetch
            ' return the cached list unless always-fetch is on.
            _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
        End If
        ' Every call returns the same collection instance, fetched or not, so callers share it and
        ' see each other's changes and reloads.
        Return _cashAccountCollectionViaEmployeeSalaryDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiCashAccountCollectionViaEmployeeSalaryDetail is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
        ' Setting the parameters does not refetch. A list already loaded keeps its old order and
        ' size until the next fetch, so call the getter with forceFetch True to apply them at
        ' once.
        _cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaMiscellaneousPayment( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaMiscellaneousPayment and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As CashAccountCollection
        ' Passing the collection's own factory keeps whatever factory it already has. The fetch
        ' still follows the two-argument overload's rules, so forceFetch False returns a list
        ' already loaded.
        Return GetMultiCashAccountCollectionViaMiscellaneousPayment(forceFetch, _cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaMiscellaneousPayment (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' This uses the same load rule as the salary-detail fetch: first use, forceFetch or
        ' always-fetch, and never during serialization, deserialization or design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaMiscellaneousPayment)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, fetched rows are added to the current contents instead of
            ' replacing them.
            _cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaMiscellaneousPayment.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"))
            ' If GetMulti throws, this is skipped and the collection stays marked unfetched.
            _cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
        End If
        Return _cashAccountCollectionViaMiscellaneousPayment
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaMiscellaneousPayment is requested or GetMultiCashAccountCollectionViaMiscellaneousPayment is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaMiscellaneousPayment.SortClauses = sortClauses
        ' This takes effect on the next fetch only; an already loaded list is not reordered or
        ' trimmed.
        _cashAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaEmployeeReceiptVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaEmployeeReceiptVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaEmployeeReceiptVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaEmployeeReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
        End If
        Return _cashAccountCollectionViaEmployeeReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiCashAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaCustomerPaymentVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaCustomerPaymentVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(forceFetch, _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaCustomerPaymentVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaCustomerPaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
        End If
        Return _cashAccountCollectionViaCustomerPaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiCashAccountCollectionViaCustomerPaymentVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaWithdrawal( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaWithdrawal and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaWithdrawal(forceFetch, _cashAccountCollectionViaWithdrawal.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaWithdrawal (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaWithdrawal Or forceFetch Or _alwaysFetchCashAccountCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaWithdrawal.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaWithdrawal)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaWithdrawal.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaWithdrawal"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaWithdrawal = True
        End If
        Return _cashAccountCollectionViaWithdrawal
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaWithdrawal'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaWithdrawal is requested or GetMultiCashAccountCollectionViaWithdrawal is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaWithdrawal.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaVendorReceiptVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaVendorReceiptVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch, _cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaVendorReceiptVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaVendorReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
        End If
        Return _cashAccountCollectionViaVendorReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaVendorReceiptVoucher is requested or GetMultiCashAccountCollectionViaVendorReceiptVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaCustomerReceiptVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaCustomerReceiptVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch, _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaCustomerReceiptVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaCustomerReceiptVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
        End If
        Return _cashAccountCollectionViaCustomerReceiptVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiCashAccountCollectionViaCustomerReceiptVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaEmployeePaymentVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaEmployeePaymentVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaEmployeePaymentVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaEmployeePaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
        End If
        Return _cashAccountCollectionViaEmployeePaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiCashAccountCollectionViaEmployeePaymentVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaBankDepositCash( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaBankDepositCash and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaBankDepositCash(forceFetch, _cashAccountCollectionViaBankDepositCash.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaBankDepositCash (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaBankDepositCash Or forceFetch Or _alwaysFetchCashAccountCollectionViaBankDepositCash) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaBankDepositCash.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaBankDepositCash)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaBankDepositCash.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaBankDepositCash.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaBankDepositCash"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaBankDepositCash.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaBankDepositCash = True
        End If
        Return _cashAccountCollectionViaBankDepositCash
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaBankDepositCash'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaBankDepositCash is requested or GetMultiCashAccountCollectionViaBankDepositCash is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaBankDepositCash.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaBankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi cashAccountCollectionViaVendorPaymentVoucher( forces a fetch ), using the relation between the target: CashAccount and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CashAccountCollectionViaVendorPaymentVoucher and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
        ' This keeps the collection's current factory; forceFetch False returns a list already
        ' loaded.
        Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch, _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
    End Function

    ''' <summary> Gets the multi cashAccountCollectionViaVendorPaymentVoucher (forces a fetch if not yet fetched), using the relation between the target: CashAccount and the source: BankAccount, using a relation specific filter</summary>
    ''' <returns>Collection with the related entities</returns>
    Public Overridable Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
        ' A fetch happens only on first use, forceFetch or always-fetch, and never while
        ' serializing, deserializing or in design mode.
        If ( Not _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
                Me.Transaction.Add(_cashAccountCollectionViaVendorPaymentVoucher)
            End If
            Dim filter As IPredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
            ' Without forceFetch, the collection is not cleared before loading; with it, unsaved
            ' changes are discarded.
            _cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
            If Not entityFactoryToUse Is Nothing Then
                _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
            End If
            _cashAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"))
            ' If GetMulti throws, this reset and the fetched mark are both skipped.
            _cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
            _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
        End If
        Return _cashAccountCollectionViaVendorPaymentVoucher
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
    ''' when the property CashAccountCollectionViaVendorPaymentVoucher is requested or GetMultiCashAccountCollectionViaVendorPaymentVoucher is called.</summary>
    Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' set the collection parameters
        _cashAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
        ' This applies from the next fetch; call the getter with forceFetch True to reload with
        ' the new sort and limit.
        _cashAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
    ''' <summary> Gets the multi currencyCollectionViaBankDeposit( forces a fetch ), using the relation between the target: Currency and the source: BankAccount</summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded CurrencyCollectionViaBankDeposit and will refetch the collection</param>
    ''' <returns>Collection with the related entities</returns>
    Public Function GetMultiCurrencyCollectionViaBankDeposit(ByVal forceFetch As Boolean) As CurrencyCollection
        ' This passes the currency collection's own factory, so its current factory is kept for
        ' the fetch.
        Return GetMultiCurrencyCollectionViaBankDeposit(forceFetch, _currencyCollectionViaBankDeposit.EntityFactoryToUse)
    End Function

#End Region


End Class
End Namespace
