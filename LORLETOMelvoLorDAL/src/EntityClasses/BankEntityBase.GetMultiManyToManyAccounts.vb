' Lazy-loads the account-cheque, bank-account and cash-account collections linked to this bank
' through vendor payment, customer receipt, vendor receipt, employee receipt and miscellaneous
' revenue records. Each relation has an already-fetched flag, an always-fetch flag and a
' collection field. Its GetMulti function fills that collection by filtering on this bank's
' StrBankId, then returns the same collection on later calls. One-argument overloads forward to
' the two-argument form, passing the collection's current entity factory. The
' SetCollectionParameters methods put sorting and a row limit on the same collection, so they
' affect the next fetch, not one already done.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses 
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

		' Methods handling the lazy loading of releated entities and collections, related to 'BankEntity'

		Public Overridable Overloads Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' A fetch runs when the collection has not been loaded yet, when the caller forces it,
			' or when the always-fetch flag is set. Otherwise the cached collection is returned
			' untouched. The database is also skipped while the entity is serializing,
			' deserializing or in design mode. In those states the caller gets whatever the
			' collection already holds, which may be empty.
			If (Not _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' When this entity is enlisted in a transaction, the collection is added to that
				' transaction before querying, so the read runs inside it. The check on the
				' collection stops it being added a second time on repeated fetches.
				If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountChequeCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate compares the bank id field, under the alias BankEntity__, with
				' this entity's own StrBankId. Because it is a bank field and not a field of the
				' returned cheques, it narrows results only through the relations handed to
				' GetMulti below.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' When not forcing, GetMulti's usual clear is suppressed, so items already in the
				' collection stay and fetched rows are added to them. With forceFetch True the
				' collection is emptied first and reloaded. Example: an always-fetch call with
				' forceFetch False keeps the earlier contents, while forceFetch True discards
				' them.
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory unchanged. A
				' non-Nothing factory stays set on the collection after this call and is used by
				' later fetches too.
				If Not entityFactoryToUse Is Nothing Then
					_accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetRelationsForField is given this relation's own name and supplies the
				' relations that GetMulti uses to join the cheques to the bank the filter names.
				_accountChequeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"))
				' The suppress flag is turned off right after the fetch, so a later GetMulti on
				' this shared collection clears it as usual. If GetMulti throws, this line is not
				' reached and the flag keeps the value set above.
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' The collection is marked as fetched only after GetMulti returns, so a failed
				' query leaves the flag False and the next call tries again.
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
			End If
			' Every call returns the same collection instance, so a caller holding it sees later
			' refetches in place.
			Return _accountChequeCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>
		''' Sort and row limit are stored on the collection and apply only to the next GetMulti.
		''' Once a load has happened, they take effect only when the getter is called with
		''' forceFetch True or the always-fetch flag is set.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_accountChequeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_accountChequeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Passes the factory already on the collection, so only forceFetch changes the outcome.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch, _bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Same caching rule as the other loaders: forceFetch or the always-fetch flag bypasses
			' the cache, and a first call always loads unless the entity is serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisting before the query keeps this read inside the entity's transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Bank accounts are selected by matching this bank's id on the bank side of the
				' customer receipt voucher relations.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' forceFetch True clears previous contents; False keeps them and appends the
				' fetched rows.
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name string selects the joins through customer receipt vouchers; a
				' different name would load through a different path.
				_bankAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"))
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' The flag is set only after a successful fetch, so a failure leads to a retry on
				' the next call.
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>
		''' Passing Nothing for sortClauses clears any earlier sort. Both values persist on the
		''' collection across fetches until set again.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwarding the collection's own factory means repeated calls never swap it.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch, _bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' The serialization and design-mode checks are combined with AndAlso, so in those
			' states nothing is queried, even when forceFetch is True.
			If (Not _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Only accounts linked to this bank through miscellaneous revenue records come
				' back, because the filter targets the bank's id across the joins.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetMulti runs with the current SortClauses and MaxNumberOfItemsToReturn set by
				' the matching SetCollectionParameters method.
				_bankAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"))
				' Reset so that a later direct GetMulti on this collection clears it first.
				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return _bankAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>
		''' These settings persist on the collection, so every later forced or always-fetch reload
		''' uses them until they are changed.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			_bankAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards with the collection's current factory.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch, _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' The cache test comes first; once loaded, a call with forceFetch False and no
			' always-fetch flag returns without touching the database.
			If (Not _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Bank accounts are filtered by this bank's StrBankId through the vendor payment
				' voucher relations.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' Not forcing keeps existing items; forcing empties the collection before loading.
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"))
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' The fetched flag is set after GetMulti succeeds.
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>
		''' Call this before the first fetch, or refetch with forceFetch True, for the sort and
		''' limit to be applied.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Reuses the collection's factory, so only forceFetch decides whether to reload.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch, _bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Skips querying while serializing, deserializing or in design mode, and returns the
			' current contents unchanged.
			If (Not _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter compares this bank's StrBankId with the bank id under the
				' BankEntity__ alias on the vendor receipt voucher path.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The joins for this query come from GetRelationsForField with this relation's own
				' name.
				_bankAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"))
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Marked fetched only after the load completes.
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>
		''' The sort and limit persist for all later loads of this collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards using the factory already assigned to the collection.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Loads on the first call, on forceFetch, or whenever the always-fetch flag is set.
			If (Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Accounts are restricted to those reached from this bank through employee receipt
				' vouchers.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' With forceFetch False, earlier items remain and new rows are added; with True,
				' they are replaced.
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Runs the query with this collection's stored sort and row limit.
				_bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' Applies only to fetches made after this call.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Cash-account loader overload; it forwards with the collection's current factory.
		''' </summary>
		Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean) As CashAccountCollection
			Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same lazy-load rule: the database is hit only on a first load, on forceFetch, or
			' under the always-fetch flag, and never while serializing or in design mode.
			If (Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection is added to the entity's transaction only once, guarded by its
				' own participation check.
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_cashAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Cash accounts are filtered on this bank's StrBankId through the employee receipt
				' voucher joins.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name picks the employee receipt voucher path for the joins.
				_cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' A successful load is cached; later plain calls return this collection without
				' querying.
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' Setting a limit here does not trim rows already loaded; it only caps the next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards with the collection's own factory.
		''' </summary>
		Public Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean) As CashAccountCollection
			Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch, _cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' In serialization or design mode the method returns the cached collection, even when
			' forceFetch is True.
			If (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_cashAccountCollectionViaMiscellaneousRevenue)
				End If
				' Cash accounts are restricted to those linked to this bank through miscellaneous
				' revenue records.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' forceFetch chooses between appending to the current items (False) and reloading
				' from empty (True).
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads through the miscellaneous revenue joins selected by name.
				_cashAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"))
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' The fetched flag is set only after success.
				_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return _cashAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>
		''' Stored on the collection; a Nothing sortClauses removes earlier sorting.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousRevenue(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_cashAccountCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			_cashAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Passes the collection's current factory to the full loader.
		''' </summary>
		Public Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch As Boolean) As CashAccountCollection
			Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch, _cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' A first call loads unless the entity is serializing, deserializing or in design
			' mode; later calls load only on forceFetch or the always-fetch flag.
			If (Not _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_cashAccountCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Cash accounts are filtered by this bank's StrBankId through the vendor receipt
				' voucher relations.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				' Keeps earlier items unless the fetch is forced.
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the vendor receipt voucher joins for this collection.
				_cashAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"))
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>
		''' The settings take effect on the next load of this collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_cashAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards with the factory already on the collection.
		''' </summary>
		Public Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch As Boolean) As CashAccountCollection
			Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch, _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Caches after the first load. forceFetch or the always-fetch flag triggers a reload, but
		''' not while serializing or in design mode.
		''' </summary>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CashAccountCollection
			If (Not _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Joining the entity's transaction before the query keeps the read consistent with
				' that transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_cashAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Cash accounts are selected by this bank's StrBankId through the customer receipt
				' voucher path.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The query uses the customer receipt voucher joins and this collection's stored
				' sort and limit.
				_cashAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"))
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' The flag is set only after GetMulti returns, so a failed query is retried on the
				' next call.
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>
		''' Stored on the collection; they apply only to the next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_cashAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards to the two-argument loader with the collection's current factory, so only
		''' forceFetch affects the result.
		''' </summary>
		Public Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As CashAccountCollection
			Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch, _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

	End Class
End Namespace
