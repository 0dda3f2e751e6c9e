Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

        ''' <summary> Retrieves the related entity of type 'CreditMemoPurposeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CreditMemoPurposeCollection
            ' A fetch runs when the list was never loaded, when the caller forces one, or when the
            ' always-fetch flag is set. It is skipped while the entity is being serialized,
            ' deserialized or used in a designer, and in that case whatever the collection already
            ' holds is returned untouched.
            If (Not _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this customer is enlisted in a transaction, the collection is enlisted as
				' well, so its query runs inside that same transaction rather than on its own.
				If Me.ParticipatesInTransaction Then
					' Checked first so a repeat fetch does not add the same collection to the
					' transaction a second time.
					If Not _creditMemoPurposeCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
						Me.Transaction.Add(_creditMemoPurposeCollectionViaCustomerCreditMemo)
					End If
				End If
				' A new predicate is built on every fetch, so a changed StrCustomerId is picked up
				' by the next forced or always fetch.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate targets the customer under the alias "CustomerEntity__", so the
				' join path handed to GetMulti below has to expose the customer side under that
				' same alias.
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Without a forced fetch, the items already in the collection are not cleared
                ' before the new rows are read. A forced fetch clears the collection first, so it
                ' ends up holding only this query's result.
                _creditMemoPurposeCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = Not forceFetch

                ' A null factory leaves the collection's current factory in place, so passing
                ' Nothing is the way to keep it.
                If Not (entityFactoryToUse Is Nothing) Then
                    _creditMemoPurposeCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The relation path is looked up by field name. The string has to match the name
                ' GetRelationsForField knows for this m:n field, or the collection will not be
                ' joined back to this customer.
                _creditMemoPurposeCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CreditMemoPurposeCollectionViaCustomerCreditMemo"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _creditMemoPurposeCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = False
                ' Set only after GetMulti returns, so a fetch that throws leaves the flag False
                ' and the next call tries again.
                _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = True
            End If

            ' The same collection instance comes back on every call. Callers share it, and a later
            ' forced fetch changes what every holder sees.
            Return _creditMemoPurposeCollectionViaCustomerCreditMemo
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'CreditMemoPurposeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These values are only stored on the collection and nothing is fetched here. They
			' apply to every later GetMulti on it, including forced refetches. If the list was
			' already loaded, force a fetch to see the new sort or limit take effect.
			_creditMemoPurposeCollectionViaCustomerCreditMemo.SortClauses = sortClauses
            ' The limit stays on the collection until it is set again; it is not reset after a
            ' fetch.
            _creditMemoPurposeCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
            ' Passing the collection's own factory means the null check in the overload never
            ' swaps it, so the plain overload always keeps the current factory.
            Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(forceFetch, _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            ' Each currency list (receipt voucher, credit memo, debit memo, payment voucher) has
            ' its own fetched and always-fetch flags, so forcing one of them does not refresh the
            ' others.
            If (Not _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    ' Same guard against adding the collection to the transaction twice.
                    If Not _currencyCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
                        Me.Transaction.Add(_currencyCollectionViaCustomerReceiptVoucher)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same "CustomerEntity__" alias as the other lists; the join path for this field
                ' has to use it too.
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing currencies are kept unless the fetch is forced.
                _currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The field name selects the receipt voucher path. A currency reached only through
                ' other documents is not loaded here.
                _currencyCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
                ' Marked as loaded only after a successful GetMulti.
                _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
            End If

            Return _currencyCollectionViaCustomerReceiptVoucher
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'CurrencyEntity' collection. </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Takes effect on the next fetch of this list only, not on the other currency lists.
            _currencyCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
            _currencyCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiCurrencyCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As CurrencyCollection
			' Keeps the credit memo currency list's current factory.
			Return GetMultiCurrencyCollectionViaCustomerCreditMemo(forceFetch, _currencyCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            ' This flag is separate from the receipt voucher currency flag, so the two lists load
            ' independently.
            If (Not _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerCreditMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _currencyCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
						Me.Transaction.Add(_currencyCollectionViaCustomerCreditMemo)
					End If
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing items are kept unless forceFetch is True.
                _currencyCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's credit memos. The same currency can also
                ' appear in the lists reached through vouchers or debit memos.
                _currencyCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerCreditMemo"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _currencyCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = True
            End If

            Return _currencyCollectionViaCustomerCreditMemo
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'CurrencyEntity' collection. </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only; the next fetch of this list applies it.
			_currencyCollectionViaCustomerCreditMemo.SortClauses = sortClauses
            _currencyCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiCurrencyCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As CurrencyCollection
			' Keeps the debit memo currency list's current factory.
			Return GetMultiCurrencyCollectionViaCustomerDebitMemo(forceFetch, _currencyCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            ' Loads independently of the other three currency lists.
            If (Not _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerDebitMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _currencyCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
						Me.Transaction.Add(_currencyCollectionViaCustomerDebitMemo)
					End If
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing items are kept unless forceFetch is True.
                _currencyCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's debit memos.
                _currencyCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerDebitMemo"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _currencyCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = True
            End If

            Return _currencyCollectionViaCustomerDebitMemo
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'CurrencyEntity' collection. </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only; the next fetch of this list applies it.
			_currencyCollectionViaCustomerDebitMemo.SortClauses = sortClauses
            _currencyCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
            ' Keeps the payment voucher currency list's current factory.
            Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(forceFetch, _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            ' Loads independently of the other three currency lists.
            If (Not _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    If Not _currencyCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
                        Me.Transaction.Add(_currencyCollectionViaCustomerPaymentVoucher)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing items are kept unless forceFetch is True.
                _currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's payment vouchers, which is a separate path
                ' from receipt vouchers.
                _currencyCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
            End If

            Return _currencyCollectionViaCustomerPaymentVoucher
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'CurrencyEntity' collection. </summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Stored only; the next fetch of this list applies it.
            _currencyCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
            _currencyCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'DebitMemoPurposeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As DebitMemoPurposeCollection
			' Keeps the debit memo purpose list's current factory.
			Return GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(forceFetch, _debitMemoPurposeCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

        ''' <summary> Retrieves the related entity of type 'DebitMemoPurposeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As DebitMemoPurposeCollection
            ' Same load rule as the credit memo purposes, but with its own flags.
            If (Not _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _debitMemoPurposeCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
						Me.Transaction.Add(_debitMemoPurposeCollectionViaCustomerDebitMemo)
					End If
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing items are kept unless forceFetch is True.
                _debitMemoPurposeCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _debitMemoPurposeCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's debit memos, like the debit memo currency
                ' list, but it fills a separate collection.
                _debitMemoPurposeCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("DebitMemoPurposeCollectionViaCustomerDebitMemo"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _debitMemoPurposeCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = False
                _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = True
            End If

            Return _debitMemoPurposeCollectionViaCustomerDebitMemo
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'DebitMemoPurposeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only; the next fetch of this list applies it.
			_debitMemoPurposeCollectionViaCustomerDebitMemo.SortClauses = sortClauses
            _debitMemoPurposeCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' Keeps the sale employee list's current factory.
            Return GetMultiEmployeeCollectionViaCustomerSale(forceFetch, _employeeCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
            ' There are four employee lists (sale, service sale, quotation, asset sale), each with
            ' its own flags. One employee can be loaded into several of them as separate
            ' collection items.
            If (Not _alreadyFetchedEmployeeCollectionViaCustomerSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    If Not _employeeCollectionViaCustomerSale.ParticipatesInTransaction Then
                        Me.Transaction.Add(_employeeCollectionViaCustomerSale)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same customer alias as every other list here.
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing employees are kept unless forceFetch is True.
                _employeeCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's sales only.
                _employeeCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerSale"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _employeeCollectionViaCustomerSale.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerSale = True
            End If

            Return _employeeCollectionViaCustomerSale
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'EmployeeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies to the sale employee list alone.
			_employeeCollectionViaCustomerSale.SortClauses = sortClauses
            _employeeCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' Keeps the service sale employee list's current factory.
            Return GetMultiEmployeeCollectionViaCustomerServiceSale(forceFetch, _employeeCollectionViaCustomerServiceSale.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
            ' Loads independently of the other employee lists.
            If (Not _alreadyFetchedEmployeeCollectionViaCustomerServiceSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    If Not _employeeCollectionViaCustomerServiceSale.ParticipatesInTransaction Then
                        Me.Transaction.Add(_employeeCollectionViaCustomerServiceSale)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing employees are kept unless forceFetch is True.
                _employeeCollectionViaCustomerServiceSale.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's service sales only.
                _employeeCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerServiceSale"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _employeeCollectionViaCustomerServiceSale.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerServiceSale = True
            End If

            Return _employeeCollectionViaCustomerServiceSale
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'EmployeeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies to the service sale employee list alone.
			_employeeCollectionViaCustomerServiceSale.SortClauses = sortClauses
            _employeeCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As EmployeeCollection
            ' Keeps the quotation employee list's current factory.
            Return GetMultiEmployeeCollectionViaCustomerQuotation(forceFetch, _employeeCollectionViaCustomerQuotation.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
            ' Loads independently of the other employee lists.
            If (Not _alreadyFetchedEmployeeCollectionViaCustomerQuotation Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    If Not _employeeCollectionViaCustomerQuotation.ParticipatesInTransaction Then
                        Me.Transaction.Add(_employeeCollectionViaCustomerQuotation)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing employees are kept unless forceFetch is True.
                _employeeCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's quotations only.
                _employeeCollectionViaCustomerQuotation.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerQuotation"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _employeeCollectionViaCustomerQuotation.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerQuotation = True
            End If

            Return _employeeCollectionViaCustomerQuotation
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'EmployeeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies to the quotation employee list alone.
			_employeeCollectionViaCustomerQuotation.SortClauses = sortClauses
            _employeeCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' Keeps the asset sale employee list's current factory.
            Return GetMultiEmployeeCollectionViaCustomerAssetSale(forceFetch, _employeeCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:n'</summary>
        Public Overridable Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
            ' Loads independently of the other employee lists.
            If (Not _alreadyFetchedEmployeeCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction Then
                    If Not _employeeCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
                        Me.Transaction.Add(_employeeCollectionViaCustomerAssetSale)
                    End If
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))

                ' Existing employees are kept unless forceFetch is True.
                _employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch

                If Not (entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If

                ' The path goes through the customer's asset sales only.
                _employeeCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"))
                ' make sure we don't re-initialize the associated collection, though it's not removed from the cache, it's purpose is only temporary
                _employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
            End If

            Return _employeeCollectionViaCustomerAssetSale
        End Function

        ''' <summary> Sets the where and sort parameters for the recursive prefetch path or a future later fetch for the related entity of type 'EmployeeEntity' collection. </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies to the asset sale employee list alone.
			_employeeCollectionViaCustomerAssetSale.SortClauses = sortClauses
            _employeeCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'm:n'</summary>
        Public Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
            ' Passing the collection's own factory keeps the payment type list's current factory
            ' on this call.
            Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch, _paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
        End Function

#End Region


	End Class
End Namespace
