' Lazily loads the bank accounts, currencies and customers reached from this cash account through
' vouchers, payments, revenues, deposits, salary details and asset sales, using LLBLGen Pro
' self-servicing collections. Each getter fetches into a member collection. It filters on this
' account's StrCashAccountId and joins through the relation path named for that field. It then
' marks the collection as fetched and returns that same object. The matching
' SetCollectionParameters method stores a sort and a row cap on the collection, so it must be
' called before the fetch it is meant to shape.
Imports System
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
    Partial Public MustInherit Class CashAccountEntityBase
        Inherits CommonEntityBase

#Region " Class Member Declarations "


        ''' <summary>
        ''' Fetches the bank accounts linked to this cash account through vendor payment vouchers,
        ''' at most once unless forced, and returns the member collection itself. Callers therefore
        ''' hold the same object across calls and see later refetches in it. A non-Nothing
        ''' entityFactoryToUse replaces the collection's factory before the fetch, while Nothing
        ''' keeps the current one.
        ''' </summary>
        Public Overridable Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection

            ' Fetches when nothing was loaded yet, when the caller forces it, or when the
            ' always-fetch flag is set. It never fetches while the entity is being serialized,
            ' deserialized or used in a designer. Example: a first call with forceFetch False
            ' fetches, a second identical call goes straight to the return, and a call with True
            ' fetches again.
            If ((Not _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                ' Enlists the collection in this entity's transaction so its query runs inside
                ' that transaction. The ParticipatesInTransaction check keeps the collection from
                ' being added a second time.
                If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_bankAccountCollectionViaVendorPaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Restricts rows to those whose cash account key equals this entity's
                ' StrCashAccountId. The object alias ties the predicate to the cash account side
                ' of the joined relation path.
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' With forceFetch False the collection is not cleared before GetMulti, so fetched
                ' rows are added to what it already holds. With True it is emptied first, giving a
                ' fresh result.
                _bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' GetRelationsForField supplies the join path from cash account through vendor
                ' payment vouchers to bank accounts. The sort clauses and item cap stored by
                ' SetCollectionParameters apply to this read.
                _bankAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"))
                ' Restores the default so a later GetMulti made directly on the collection clears
                ' it as usual.
                _bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
                ' The flag is set only after GetMulti returns, so if the fetch throws, the flag
                ' stays False and the next plain call tries again.
                _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
            End If
            ' Also reached when the fetch is skipped, returning the cached or still-empty
            ' collection as it stands.
            Return _bankAccountCollectionViaVendorPaymentVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiBankAccountCollectionViaVendorPaymentVoucher call </summary>
        Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Both values are only stored on the collection and take effect on the next GetMulti.
            ' The getter runs that only when the collection is not yet fetched or the fetch is
            ' forced. Example: after a first fetch, calling this and then the getter with
            ' forceFetch False returns the old, unsorted rows.
            _bankAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
            _bankAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Passes the collection's own current factory, so the two-argument overload reassigns the
        ''' same factory, or leaves it alone when it is Nothing.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, Me._currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Runs the same lazy fetch for currencies reached through employee receipt vouchers. The
        ''' returned CurrencyCollection is the member field held by this entity.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' AndAlso evaluates left to right, so the serialization and designer checks run only
            ' once one of the three fetch triggers holds. If any of those checks is True, the
            ' fetch is vetoed and the collection is returned unchanged.
            If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                ' Enlistment happens before the query is built and run, so the read takes place
                ' inside the transaction the cash account already belongs to.
                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaEmployeeReceiptVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The filter is always on the cash account side; only the relation path passed to
                ' GetMulti decides that currencies are the entities returned.
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Trace: with the always-fetch flag True and forceFetch False, this sets
                ' SuppressClearInGetMulti to True. A repeat load then adds rows to a collection
                ' still holding the earlier ones.
                _currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The string passed to GetRelationsForField selects the join through employee
                ' receipt vouchers. Changing it changes which table the currencies are reached
                ' through.
                _currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
                _currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
                ' From here on, plain calls return the cached collection until forceFetch or the
                ' always-fetch flag triggers another read.
                _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
            End If
            Return _currencyCollectionViaEmployeeReceiptVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaEmployeeReceiptVoucher call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Assigning Nothing for sortClauses replaces any earlier sort on this collection, so
            ' the next fetch is unsorted.
            _currencyCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
            _currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the customer payment voucher overload with the collection's current entity
        ''' factory, so the factory does not change.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(forceFetch, Me._currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Loads the currencies reached from this cash account through customer payment vouchers
        ''' into the member collection and returns that collection.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' Example: with the already-fetched flag True, forceFetch False and always-fetch
            ' False, the Or expression is False. No query runs and the earlier result is returned.
            If ((Not _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaCustomerPaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Clearing depends only on forceFetch, not on the always-fetch flag, so the
                ' always-fetch path keeps adding to the existing contents.
                _currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Performs the database read using the cash account predicate and the customer
                ' payment voucher relation path.
                _currencyCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"))
                _currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
            End If
            Return _currencyCollectionViaCustomerPaymentVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaCustomerPaymentVoucher call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Stored values matter only if the next getter call actually fetches. A collection
            ' already marked fetched ignores them until forceFetch is True.
            _currencyCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
            _currencyCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the two-argument overload for the miscellaneous payment path, keeping the
        ''' collection's present factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch, Me._currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Fetches, on demand, the currencies joined to this cash account through miscellaneous
        ''' payments.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' While the entity is being serialized or deserialized, no query is issued and the
            ' collection's current contents are returned. The already-fetched flag is left as it
            ' was.
            If ((Not _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaMiscellaneousPayment)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' When forced, the collection is cleared first, so rows from an earlier
                ' miscellaneous payment fetch do not linger beside the new ones.
                _currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation name picks the miscellaneous payment join, and the filter built
                ' above narrows it to this cash account.
                _currencyCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"))
                _currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
                ' Marks the miscellaneous payment collection as loaded so later unforced calls
                ' skip the database.
                _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
            End If
            Return _currencyCollectionViaMiscellaneousPayment
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaMiscellaneousPayment call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Sets the ordering and maximum row count used by the next miscellaneous payment
            ' currency fetch.
            _currencyCollectionViaMiscellaneousPayment.SortClauses = sortClauses
            _currencyCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' One-argument form for the bank deposit cash path. It forwards the collection's existing
        ''' factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaBankDepositCash(forceFetch, Me._currencyCollectionViaBankDepositCash.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Lazily fetches the currencies linked to this cash account through bank deposit cash
        ''' records.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' The three triggers are combined with Or, so any single one is enough. For example,
            ' forceFetch True refetches even when the already-fetched flag is set.
            If ((Not _alreadyFetchedCurrencyCollectionViaBankDepositCash) Or forceFetch Or _alwaysFetchCurrencyCollectionViaBankDepositCash) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaBankDepositCash.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaBankDepositCash)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Trace: forceFetch True sets SuppressClearInGetMulti to False, so GetMulti
                ' empties the collection and reloads only the current bank deposit cash matches.
                _currencyCollectionViaBankDepositCash.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Joins through bank deposit cash records, with the row cap and sort from
                ' SetCollectionParametersCurrencyCollectionViaBankDepositCash.
                _currencyCollectionViaBankDepositCash.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaBankDepositCash"))
                _currencyCollectionViaBankDepositCash.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaBankDepositCash = True
            End If
            Return _currencyCollectionViaBankDepositCash
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaBankDepositCash call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Applies to the next bank deposit cash currency fetch only, because these settings
            ' are held on the collection between calls.
            _currencyCollectionViaBankDepositCash.SortClauses = sortClauses
            _currencyCollectionViaBankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Delegates to the employee salary detail overload, passing the factory the collection
        ''' already has.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, Me._currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Loads, once unless forced, the currencies reached from this cash account through
        ''' employee salary details.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' In design mode the getter returns the collection without touching the database.
            If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Without forceFetch, a fetch triggered by the always-fetch flag appends salary
                ' detail currencies to those already loaded.
                _currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation path through employee salary details links the currency rows to
                ' this cash account key.
                _currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
                _currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
            End If
            Return _currencyCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaEmployeeSalaryDetail call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Sort and cap here affect only the employee salary detail currency collection; each
            ' relation keeps its own settings.
            _currencyCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            _currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the employee payment voucher overload using the collection's present
        ''' factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, Me._currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Fetches the currencies reached through employee payment vouchers into the member
        ''' collection and returns it.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' Deserialization counts as a veto too, so a fetch is never started while the entity
            ' is being rebuilt.
            If ((Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaEmployeePaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' forceFetch alone decides whether the employee payment voucher collection is
                ' emptied before the read.
                _currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Reads through employee payment vouchers, filtered to this cash account.
                _currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
                _currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
            End If
            Return _currencyCollectionViaEmployeePaymentVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaEmployeePaymentVoucher call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Must run before a forced or first fetch to change the employee payment voucher
            ' results.
            _currencyCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
            _currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the miscellaneous revenue overload with the existing factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(forceFetch, Me._currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Lazily fetches the currencies linked to this cash account through miscellaneous revenue
        ''' records.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' Example: when the always-fetch flag is True, every call outside serialization and
            ' design mode queries again, whatever forceFetch is.
            If ((Not _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue) Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaMiscellaneousRevenue)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' When the always-fetch flag drives repeated reads with forceFetch False, each
                ' read adds to the retained miscellaneous revenue rows.
                _currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Reads via the miscellaneous revenue relation path.
                _currencyCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"))
                _currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
            End If
            Return _currencyCollectionViaMiscellaneousRevenue
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaMiscellaneousRevenue call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Stores the ordering and limit for the next miscellaneous revenue currency read.
            _currencyCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
            _currencyCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the customer receipt voucher overload, keeping the current factory.
        ''' </summary>
        Public Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(forceFetch, Me._currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Loads the currencies reached through customer receipt vouchers, once unless forced or
        ''' set to always fetch.
        ''' </summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

            ' If none of the triggers holds, or a serialization or designer state is active,
            ' control goes straight to the return of the cached collection.
            If ((Not _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaCustomerReceiptVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Keeps earlier customer receipt voucher rows unless the caller forces a fresh
                ' load.
                _currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Reads through customer receipt vouchers, filtered to this cash account's key.
                _currencyCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"))
                _currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
            End If
            Return _currencyCollectionViaCustomerReceiptVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCurrencyCollectionViaCustomerReceiptVoucher call </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Takes effect on the next customer receipt voucher currency fetch.
            _currencyCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
            _currencyCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the customer payment voucher overload for customers, passing the
        ''' collection's factory.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch, Me._customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
        End Function


        ''' <summary>
        ''' Returns a CustomerCollection of the customers linked to this cash account through
        ''' customer payment vouchers. It uses the same predicate as the currency getters, on a
        ''' different relation path.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection

            ' The same three-way trigger and serialization and designer veto guard this customer
            ' fetch.
            If ((Not _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing = True AndAlso Not Me.IsDeserializing = True AndAlso Not Me.InDesignMode = True Then

                If Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_customerCollectionViaCustomerPaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
                ' Unforced repeat loads add customers to the collection rather than replacing its
                ' contents.
                _customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation path joins through customer payment vouchers to customers.
                _customerCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"))
                _customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
                ' Marks the customer collection as fetched once the read succeeds.
                _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
            End If
            Return _customerCollectionViaCustomerPaymentVoucher
        End Function

        ''' <summary>Sets overridable parameters which are to be used in a follow-up GetMultiCustomerCollectionViaCustomerPaymentVoucher call </summary>
        Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Sets the sort and maximum customer count for the next fetch of this collection.
            _customerCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
            _customerCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Forwards to the two-argument customer asset sale overload with the collection's current
        ''' entity factory, so no factory change occurs.
        ''' </summary>
        Public Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Return GetMultiCustomerCollectionViaCustomerAssetSale(forceFetch, Me._customerCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

#End Region

    End Class

End Namespace
