Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary> Retrieves the AccountCollection related to this currency through ReceiptVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountCollectionViaReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' A fetch runs when the collection is not yet fetched, when forceFetch is True, or
			' when the always-fetch flag is set. It never runs while this entity is serializing,
			' deserializing or in design mode. In those states the cached collection is returned
			' as it is, possibly empty, and the fetched flag keeps its value, so the next ordinary
			' call still queries.
			If ((Not _alreadyFetchedAccountCollectionViaReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchAccountCollectionViaReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted so that its query runs inside the transaction this
				' entity takes part in and sees that transaction's own work. The second test keeps
				' it from being added twice when the fetch is repeated.
				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_accountCollectionViaReceiptVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				' The filter is this currency's key, bound to the alias "CurrencyEntity__". The
				' relations passed to GetMulti must carry the currency under that same alias for
				' the filter to apply. Every fetch in this file uses the same literal, so change
				' them together.
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' With forceFetch False the collection is not cleared before the query. Entities
				' already in memory, unsaved edits included, stay in it and the fetched rows are
				' added to them. With forceFetch True it is cleared first and those edits are
				' lost.
				_accountCollectionViaReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the factory the collection already has. A supplied factory is
				' never put back, so it stays in force for every later fetch, including calls
				' through the one-argument overload.
				If entityFactoryToUse IsNot Nothing Then
					_accountCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountCollectionViaReceiptVoucher.GetMulti(bucket, GetRelationsForField("AccountCollectionViaReceiptVoucher"))
				' Clearing is switched back on so that a later GetMulti called directly on this
				' collection clears it as usual. If GetMulti above throws, this line and the flag
				' below are both skipped: suppression stays at the value set above, and the next
				' call queries again.
				_accountCollectionViaReceiptVoucher.SuppressClearInGetMulti = False
				' The flag is set only after a query that did not throw. Until forceFetch or the
				' always-fetch flag asks again, later calls return this same instance without a
				' round trip.
				_alreadyFetchedAccountCollectionViaReceiptVoucher = True
			End If
			' The returned object is the field itself. Whatever a caller adds, removes or edits in
			' it is what later callers get back while no refetch happens.
			Return _accountCollectionViaReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountCollectionViaReceiptVoucher'. These settings will be taken into account
		''' when the property AccountCollectionViaReceiptVoucher is requested or GetMultiAccountCollectionViaReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings are stored on the cached collection and shape only the next query.
			' Rows already fetched are neither re-sorted nor trimmed until forceFetch or the
			' always-fetch flag causes a refetch.
			_accountCollectionViaReceiptVoucher.SortClauses = sortClauses
			_accountCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountCollection related to this currency through PaymentVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountCollectionViaPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' Passing the collection's own factory has the same effect as passing Nothing: the
			' factory is assigned to itself and nothing changes.
			Return GetMultiAccountCollectionViaPaymentVoucher(forceFetch, _accountCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountCollection related to this currency through PaymentVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountCollectionViaPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' This is the same gate as the ReceiptVoucher account fetch. No query is made during
			' serialization, deserialization or design mode, and the fetched flag is then left
			' unchanged.
			If ((Not _alreadyFetchedAccountCollectionViaPaymentVoucher) _
						Or forceFetch _
						Or _alwaysFetchAccountCollectionViaPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted only when this entity is in a transaction and the
				' collection is not, so repeated fetches do not add it twice.
				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_accountCollectionViaPaymentVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' The collection is left uncleared unless forceFetch is True, so unsaved entities
				' it holds survive a plain fetch.
				_accountCollectionViaPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountCollectionViaPaymentVoucher.GetMulti(bucket, GetRelationsForField("AccountCollectionViaPaymentVoucher"))
				' Clearing is restored for direct GetMulti calls. It is skipped if the query
				' throws.
				_accountCollectionViaPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedAccountCollectionViaPaymentVoucher = True
			End If
			Return _accountCollectionViaPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountCollectionViaPaymentVoucher'. These settings will be taken into account
		''' when the property AccountCollectionViaPaymentVoucher is requested or GetMultiAccountCollectionViaPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' This takes effect from the next query only. Rows already cached keep their order and
			' count.
			_accountCollectionViaPaymentVoucher.SortClauses = sortClauses
			_accountCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountCollection related to this currency through Vendor, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountCollectionViaVendor(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' This is the same as passing Nothing for the factory, since the current one is
			' assigned back to itself.
			Return GetMultiAccountCollectionViaVendor(forceFetch, _accountCollectionViaVendor.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountCollection related to this currency through Vendor, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountCollectionViaVendor(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' A query is made only when not yet fetched, when forced, or when always-fetch is set,
			' and never during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedAccountCollectionViaVendor) _
						Or forceFetch _
						Or _alwaysFetchAccountCollectionViaVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction once, so its read runs in that
				' transaction.
				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaVendor.ParticipatesInTransaction Then
					Transaction.Add(_accountCollectionViaVendor)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' A plain fetch keeps what the collection already holds. Only forceFetch clears
				' it, and any unsaved changes in it go with it.
				_accountCollectionViaVendor.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountCollectionViaVendor.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountCollectionViaVendor.GetMulti(bucket, GetRelationsForField("AccountCollectionViaVendor"))
				_accountCollectionViaVendor.SuppressClearInGetMulti = False
				' Later calls return this cached instance without querying until a refetch is
				' forced or always-fetch is on.
				_alreadyFetchedAccountCollectionViaVendor = True
			End If
			Return _accountCollectionViaVendor
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountCollectionViaVendor'. These settings will be taken into account
		''' when the property AccountCollectionViaVendor is requested or GetMultiAccountCollectionViaVendor is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaVendor(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' The limit and sort apply from the next query on. An already-fetched collection
			' changes only after a forced or always-fetch refetch.
			_accountCollectionViaVendor.SortClauses = sortClauses
			_accountCollectionViaVendor.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountChequeCollection related to this currency through CustomerPaymentVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' The collection's current factory is passed back in, so the factory stays as it is.
			Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch, _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountChequeCollection related to this currency through CustomerPaymentVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' Nothing is queried while serializing, deserializing or in design mode. The cached
			' collection is returned as it stands.
			If ((Not _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction once, so the read runs
				' in it.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_accountChequeCollectionViaCustomerPaymentVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' The collection is cleared only when forced. Otherwise existing entries stay and
				' fetched rows are added.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaCustomerPaymentVoucher.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"))
				' Clearing is restored after the query. If GetMulti throws, this line and the flag
				' below do not run.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
			End If
			Return _accountChequeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaCustomerPaymentVoucher is requested or GetMultiAccountChequeCollectionViaCustomerPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings take effect on the next query, not on rows already cached.
			_accountChequeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_accountChequeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountChequeCollection related to this currency through EmployeeSalaryDetail, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' This keeps the collection's current factory.
			Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, _accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountChequeCollection related to this currency through EmployeeSalaryDetail, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' The same fetch gate applies: already fetched and not forced means no query unless
			' always-fetch is set. Serialization, deserialization and design mode skip the query.
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction once, so the read runs in it.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_accountChequeCollectionViaEmployeeSalaryDetail)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' Unsaved entities in the collection survive unless forceFetch clears them.
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' The fetched flag is set only after a query that did not throw. A thrown query
				' leaves it as it was, so the next call tries again.
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _accountChequeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaEmployeeSalaryDetail is requested or GetMultiAccountChequeCollectionViaEmployeeSalaryDetail is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings shape only the next query.
			_accountChequeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountChequeCollection related to this currency through MiscellaneousPayment, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' This keeps the collection's current factory.
			Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch, _accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountChequeCollection related to this currency through MiscellaneousPayment, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' Serialization, deserialization and design mode skip the query. Otherwise it runs
			' when not fetched, when forced, or when always-fetch is set.
			If ((Not _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction once.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Transaction.Add(_accountChequeCollectionViaMiscellaneousPayment)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' The collection is cleared only on forceFetch. A plain fetch adds rows to what is
				' held.
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaMiscellaneousPayment.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"))
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' Until a refetch, callers share this instance.
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
			End If
			Return _accountChequeCollectionViaMiscellaneousPayment
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaMiscellaneousPayment is requested or GetMultiAccountChequeCollectionViaMiscellaneousPayment is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings take effect on the next query; cached rows are untouched.
			_accountChequeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_accountChequeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the AccountChequeCollection related to this currency through EmployeePaymentVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' This keeps the collection's current factory.
			Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the AccountChequeCollection related to this currency through EmployeePaymentVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' This follows the same gate: no query during serialization, deserialization or design
			' mode.
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction once.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_accountChequeCollectionViaEmployeePaymentVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' Existing entries, unsaved edits included, are kept unless forceFetch is True.
				_accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
				_accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' The flag is skipped if the query throws, so the next call retries.
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _accountChequeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaEmployeePaymentVoucher is requested or GetMultiAccountChequeCollectionViaEmployeePaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings apply from the next query; rows already fetched keep their order and
			' count.
			_accountChequeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the BankCollection related to this currency through MiscellaneousRevenue, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This keeps the collection's current factory.
			Return GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch, _bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the BankCollection related to this currency through MiscellaneousRevenue, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' The bank fetches follow the same gate as the account fetches. Serialization,
			' deserialization and design mode return the cached collection unqueried.
			If ((Not _alreadyFetchedBankCollectionViaMiscellaneousRevenue) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction once, so the read runs
				' in it.
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Transaction.Add(_bankCollectionViaMiscellaneousRevenue)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' The collection is cleared only when forced. Otherwise fetched banks are added to
				' those already held.
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaMiscellaneousRevenue.GetMulti(bucket, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"))
				' Clearing is restored for direct GetMulti calls, unless the query threw.
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
			End If
			Return _bankCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property BankCollectionViaMiscellaneousRevenue is requested or GetMultiBankCollectionViaMiscellaneousRevenue is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings affect only the next query.
			_bankCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			_bankCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the BankCollection related to this currency through CustomerReceiptVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This keeps the collection's current factory.
			Return GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch, _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the BankCollection related to this currency through CustomerReceiptVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' No query is made during serialization, deserialization or design mode. A query runs
			' when not fetched, when forced, or when always-fetch is set.
			If ((Not _alreadyFetchedBankCollectionViaCustomerReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction once.
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_bankCollectionViaCustomerReceiptVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' Held entries survive a plain fetch. Only forceFetch clears them.
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaCustomerReceiptVoucher.GetMulti(bucket, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"))
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' Repeat calls now return this instance without a query.
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaCustomerReceiptVoucher is requested or GetMultiBankCollectionViaCustomerReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These settings apply from the next query only.
			_bankCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_bankCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the BankCollection related to this currency through ReceiptVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiBankCollectionViaReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This keeps the collection's current factory.
			Return GetMultiBankCollectionViaReceiptVoucher(forceFetch, _bankCollectionViaReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the BankCollection related to this currency through ReceiptVoucher, unless it was already fetched.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the entity factory to use for the collection, or Nothing to keep the current one.</param>
		''' <returns>Filtered collection</returns>
		Public Overridable Function GetMultiBankCollectionViaReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This follows the same fetch gate: serialization, deserialization and design mode
			' skip the query.
			If ((Not _alreadyFetchedBankCollectionViaReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction once.
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_bankCollectionViaReceiptVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				bucket.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))

				' The collection is cleared only when forced, so unsaved entities stay on a plain
				' fetch.
				_bankCollectionViaReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaReceiptVoucher.GetMulti(bucket, GetRelationsForField("BankCollectionViaReceiptVoucher"))
				_bankCollectionViaReceiptVoucher.SuppressClearInGetMulti = False
				' The flag is set only after GetMulti returns without throwing.
				_alreadyFetchedBankCollectionViaReceiptVoucher = True
			End If
			Return _bankCollectionViaReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaReceiptVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaReceiptVoucher is requested or GetMultiBankCollectionViaReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">maximum number of items to return</param>
		''' <param name="sortClauses">ISortExpression instance to specify how the returned collection will be sorted. If specified as Nothing, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Cached rows are not re-sorted or trimmed; these settings take effect on the next
			' query.
			_bankCollectionViaReceiptVoucher.SortClauses = sortClauses
			_bankCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the BankCollection related to this currency through EmployeeReceiptVoucher, using the collection's current entity factory.</summary>
		''' <param name="forceFetch">when set to true it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage.</param>
		''' <returns>Filtered collection</returns>
		Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This keeps the collection's current factory, the same as passing Nothing.
			Return GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

#End Region

	End Class
End Namespace
