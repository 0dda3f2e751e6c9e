Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class CashAccountEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region

#Region "Base Class Property Declarations"
#End Region

#Region "Methods"

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			' Passing the collection's current factory means the factory step in the main overload
			' leaves it unchanged.
			Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch, _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Loads only when not yet loaded, when forceFetch is set, or when the always-fetch
			' flag is on. Loading is skipped during serialization, deserialization and design mode
			' even if forced; the collection is then returned as it stands, which may be empty or
			' stale.
			If (Not _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction so the read uses the same
				' connection and sees rows not yet committed there. The check keeps the collection
				' from being added to the transaction twice.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Matches rows on this cash account's StrCashAccountId. The alias
				' "CashAccountEntity__" must match the alias for the cash account side in the
				' relations passed to GetMulti, or the predicate will not bind to the joined
				' table.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Without forceFetch the existing items are kept and fetched rows are added to
				' them. With forceFetch the collection is cleared first, so earlier items and
				' unsaved changes held in it are dropped.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' When the factory is Nothing, the collection keeps the factory it already has.
				' The one-argument overload passes the collection's own factory, so it never
				' changes it.
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations join through the payment voucher table, so only cheques reached
				' through a customer payment voucher for this account are returned. Sort and row
				' limit come from
				' SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher.
				_accountChequeCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"))
				' Restored so that a later GetMulti called directly on this collection clears it
				' as normal.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' Set only after GetMulti returns. If the fetch throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
			End If
			' The same collection instance is returned on every call, so a reference held by a
			' caller also shows later reloads.
			Return _accountChequeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account 
		''' when the property AccountChequeCollectionViaCustomerPaymentVoucher is requested or GetMultiAccountChequeCollectionViaCustomerPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_accountChequeCollectionViaCustomerPaymentVoucher.SortClauses=(sortClauses)
			' Both settings stay on the collection and apply to every later fetch; 0 means no
			' limit. They do not trigger a reload, so a collection that is already loaded keeps
			' its old rows until forceFetch or the always-fetch flag causes another fetch.
			_accountChequeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Same load rule as the customer payment voucher variant: fetch when not yet loaded,
			' forced, or always-fetch; never while serializing, deserializing or in design mode.
			If (Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for
				' "AccountChequeCollectionViaEmployeePaymentVoucher".
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing items unless forceFetch; with forceFetch the collection is
				' cleared before loading.
				_accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
				_accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Left False if GetMulti throws, so a failed load is retried on the next call.
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _accountChequeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account 
		''' when the property AccountChequeCollectionViaEmployeePaymentVoucher is requested or GetMultiAccountChequeCollectionViaEmployeePaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_accountChequeCollectionViaEmployeePaymentVoucher.SortClauses=(sortClauses)
			' Takes effect on the next fetch only; 0 means no limit.
			_accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch, _accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Fetch only when not loaded, forced, or always-fetch, and never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through the miscellaneous payment table, so the alias must match the
				' relations for that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Merge into existing items by default; forceFetch clears them first.
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaMiscellaneousPayment.GetMulti(filter, Me.GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"))
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' Marked loaded only after a successful GetMulti.
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
			End If
			Return _accountChequeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaMiscellaneousPayment'. These settings will be taken into account 
		''' when the property AccountChequeCollectionViaMiscellaneousPayment is requested or GetMultiAccountChequeCollectionViaMiscellaneousPayment is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_accountChequeCollectionViaMiscellaneousPayment.SortClauses=(sortClauses)
			' Applies to the next fetch; an already loaded collection is not re-queried by this
			' call.
			_accountChequeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch, _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Same guarded lazy load as the other cheque collections.
			If (Not _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Filter on this account's id; the alias must match the relations for the vendor
				' payment voucher field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' forceFetch decides whether the current items are cleared or kept.
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaVendorPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"))
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' Stays False when GetMulti throws, so the next call retries.
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
			End If
			Return _accountChequeCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaVendorPaymentVoucher'. These settings will be taken into account 
		''' when the property AccountChequeCollectionViaVendorPaymentVoucher is requested or GetMultiAccountChequeCollectionViaVendorPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_accountChequeCollectionViaVendorPaymentVoucher.SortClauses=(sortClauses)
			' 0 removes the row limit; the change is seen on the next fetch only.
			_accountChequeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, _accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of AccountChequeEntity objects related to this entity. All previously
		''' related AccountChequeEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Same guarded lazy load; the serialization and design-mode checks win over
			' forceFetch.
			If (Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through the salary detail table; the alias must match the relations for
				' that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Without forceFetch, newly read cheques are added to the ones already held.
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Set only once the fetch has returned.
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _accountChequeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account 
		''' when the property AccountChequeCollectionViaEmployeeSalaryDetail is requested or GetMultiAccountChequeCollectionViaEmployeeSalaryDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_accountChequeCollectionViaEmployeeSalaryDetail.SortClauses=(sortClauses)
			' Stored for later fetches; it does not reload the collection.
			_accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As BankCollection
			' Uses the collection's existing factory, so only forceFetch varies between calls.
			Return GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch, _bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' The bank collections follow the same rule: fetch when not loaded, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If (Not _alreadyFetchedBankCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchBankCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlist once so the bank read runs inside this entity's transaction.
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Banks are reached through miscellaneous revenue rows for this account; the alias
				' must match those relations.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' With forceFetch the bank list is cleared first; otherwise fetched banks are
				' added to it.
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaMiscellaneousRevenue.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaMiscellaneousRevenue"))
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' A failed GetMulti leaves this False, so loading is tried again.
				_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
			End If
			Return _bankCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaMiscellaneousRevenue'. These settings will be taken into account 
		''' when the property BankCollectionViaMiscellaneousRevenue is requested or GetMultiBankCollectionViaMiscellaneousRevenue is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_bankCollectionViaMiscellaneousRevenue.SortClauses=(sortClauses)
			' 0 means no limit; the sort and limit are used by the next fetch, not applied to rows
			' already loaded.
			_bankCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch, _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' Same guarded lazy load as the other bank collections.
			If (Not _alreadyFetchedBankCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through customer receipt vouchers; the alias must match the relations for
				' that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Existing banks are kept unless forceFetch clears them.
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaCustomerReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"))
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' Marked loaded only after a successful fetch.
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaCustomerReceiptVoucher'. These settings will be taken into account 
		''' when the property BankCollectionViaCustomerReceiptVoucher is requested or GetMultiBankCollectionViaCustomerReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_bankCollectionViaCustomerReceiptVoucher.SortClauses=(sortClauses)
			' Affects later fetches only.
			_bankCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch, _bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' Same guarded lazy load; nothing is read during serialization or in design mode.
			If (Not _alreadyFetchedBankCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through vendor receipt vouchers; the alias must match the relations for
				' that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' forceFetch clears the list; otherwise rows are merged into it.
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaVendorReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaVendorReceiptVoucher"))
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Left False if the fetch fails.
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaVendorReceiptVoucher'. These settings will be taken into account 
		''' when the property BankCollectionViaVendorReceiptVoucher is requested or GetMultiBankCollectionViaVendorReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_bankCollectionViaVendorReceiptVoucher.SortClauses=(sortClauses)
			' Stored on the collection for the next fetch; 0 means no limit.
			_bankCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch, _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' Same guarded lazy load as the other bank collections.
			If (Not _alreadyFetchedBankCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through vendor payment vouchers; the alias must match the relations for
				' that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Without forceFetch the current banks are kept and fetched ones are added.
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaVendorPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaVendorPaymentVoucher"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' Set only after GetMulti returns.
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaVendorPaymentVoucher'. These settings will be taken into account 
		''' when the property BankCollectionViaVendorPaymentVoucher is requested or GetMultiBankCollectionViaVendorPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_bankCollectionViaVendorPaymentVoucher.SortClauses=(sortClauses)
			' Does not reload; used on the next fetch.
			_bankCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an efficient way a set of BankEntity objects related to this entity. All previously
		''' related BankEntity objects are abandoned.</summary>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the objects.</param>
		''' <returns>Collection filled with related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' Same guarded lazy load; always-fetch makes every call query again.
			If (Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joined through employee receipt vouchers; the alias must match the relations for
				' that field.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' forceFetch clears the list before loading; otherwise rows are merged.
				_bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
				_bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' A thrown fetch leaves this False, so the next call retries.
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account 
		''' when the property BankCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for infinite.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing for no sorting.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters 
			_bankCollectionViaEmployeeReceiptVoucher.SortClauses=(sortClauses)
			' 0 removes the limit; only later fetches use these settings.
			_bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an efficient way a set of BankAccountEntity objects related to this entity. All previously
		''' related BankAccountEntity objects are abandoned.</summary>
		''' <returns>Collection filled with related entities.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As BankAccountCollection
			' Passes the bank account collection's current factory, so the factory is left as it
			' is.
			Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, _bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

#End Region

#Region "Custom Property Hashtable Setup"

#End Region


    End Class
End Namespace
