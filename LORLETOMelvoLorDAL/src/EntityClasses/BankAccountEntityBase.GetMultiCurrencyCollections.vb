' Lazily loads, caches and returns the collections of Currency and Customer entities that a bank
' account reaches through intermediate tables such as bank deposits, revenue, payment and receipt
' vouchers, and salary details. Each relation has its own collection field, an already-fetched
' flag and an always-fetch flag. Its two-argument GetMulti method fetches only when the collection
' has not been loaded, a refetch is forced, or always-fetch is set. The fetch filters on this
' account's StrBankAccountId and joins through relations looked up by name.
' SetCollectionParameters methods stage sorting and a row cap that the next fetch uses.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Returns the currencies linked to this account through bank deposits, fetching them from
		''' the database only when needed and otherwise handing back the cached collection field.
		''' The same field instance is returned on every call, so callers that hold an earlier
		''' reference see it refilled in place rather than replaced.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Fetching needs one of three triggers: the collection has not been loaded yet,
			' forceFetch is True, or always-fetch is set. It is also blocked while the entity is
			' being serialized, deserialized or used in a designer. Example: the first call with
			' forceFetch False fetches, a second identical call skips straight to the return, and
			' a call with forceFetch True fetches again.
			If (Not _alreadyFetchedCurrencyCollectionViaBankDeposit Or forceFetch Or _alwaysFetchCurrencyCollectionViaBankDeposit) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' When this entity is inside a transaction, the collection is enlisted in it so
				' the fetch runs on the same transaction. The ParticipatesInTransaction check
				' keeps the collection from being added a second time on later refetches.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaBankDeposit.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaBankDeposit, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				' Filters on the bank account key equal to this entity's StrBankAccountId. The
				' predicate carries the alias "BankAccountEntity__", which points it at the bank
				' account side of the joined relation set.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' With forceFetch False the collection keeps its current items and the fetched
				' rows are added to them. With forceFetch True it is cleared first, so the result
				' holds only what the database returns now.
				_currencyCollectionViaBankDeposit.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory in place, so the fetch
				' still has a factory to build entities with.
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaBankDeposit.EntityFactoryToUse = entityFactoryToUse
				' The relation path is looked up by the string "CurrencyCollectionViaBankDeposit",
				' so that string must match the name this entity uses for the relation. The sort
				' clauses and item cap set through
				' SetCollectionParametersCurrencyCollectionViaBankDeposit are applied here.
				_currencyCollectionViaBankDeposit.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaBankDeposit"))
				' Restores the default, so that any later GetMulti call made directly on this
				' collection clears it as usual. If GetMulti throws, neither this reset nor the
				' flag below is reached.
				_currencyCollectionViaBankDeposit.SuppressClearInGetMulti = False
				' The flag is set only after a fetch that completed without an exception, so a
				' failed fetch leaves it False and the next call tries again.
				_alreadyFetchedCurrencyCollectionViaBankDeposit = True
			End If
			' Reached in every case, including the serializing and design-mode cases. There the
			' collection is returned with whatever it already holds, which may be empty if it was
			' never loaded.
			Return _currencyCollectionViaBankDeposit
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaBankDeposit'. These settings will be taken into account
		''' when the property CurrencyCollectionViaBankDeposit is requested or GetMultiCurrencyCollectionViaBankDeposit is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaBankDeposit(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Only stores the settings on the collection and starts no query. Items already loaded
			' stay as they are until the next fetch, which could be a forced one.
			_currencyCollectionViaBankDeposit.SortClauses = sortClauses
			' The cap is a 64-bit count that the collection applies to its next GetMulti.
			_currencyCollectionViaBankDeposit.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Convenience overload that passes the collection's own current factory. The fetch
		''' therefore keeps using whatever factory the collection already has.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(forceFetch, _currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through miscellaneous revenue records. It uses its own cache
		''' field and its own fetched and always-fetch flags, so loading or forcing any other
		''' relation in this class does not affect it.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' VB's Or evaluates all three operands, but they are plain Boolean fields and a
			' parameter, so this has no side effects. AndAlso then short-circuits past the
			' serialization and design-mode checks once the first group is False.
			If (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisting must happen before GetMulti so that the query runs inside the entity's
				' transaction rather than outside it.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaMiscellaneousRevenue, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				' A new predicate is built on each fetch, so a change to StrBankAccountId since
				' the last load is picked up by the next forced or first fetch.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Example: with items already loaded, a forced call clears and reloads them, while
				' an always-fetch call with forceFetch False appends the freshly fetched rows to
				' the existing items.
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				' Uses the relation set registered under
				' "CurrencyCollectionViaMiscellaneousRevenue" to join from the bank account to
				' currency.
				_currencyCollectionViaMiscellaneousRevenue.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"))
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' After this, plain calls return the cached collection without touching the
				' database.
				_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
			End If
			Return _currencyCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property CurrencyCollectionViaMiscellaneousRevenue is requested or GetMultiCurrencyCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Passing Nothing for sortClauses stores Nothing, which clears any sort staged earlier
			' for this collection.
			_currencyCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			_currencyCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates to the two-argument version below, reusing the collection's current entity
		''' factory.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch, _currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through miscellaneous payments, following the same fetch, merge
		''' and cache rules as the other relations, with state kept separate from them.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousPayment) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Only a collection that is not already enlisted is added, which keeps the
				' transaction's element list free of duplicates across refetches.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaMiscellaneousPayment, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Setting this before the factory and the fetch matters, because GetMulti reads it
				' to decide whether to empty the collection first.
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				' The join path comes from the relation named
				' "CurrencyCollectionViaMiscellaneousPayment", and the filter restricts it to this
				' account.
				_currencyCollectionViaMiscellaneousPayment.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"))
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
			End If
			' Returns the field itself rather than a copy.
			Return _currencyCollectionViaMiscellaneousPayment
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CurrencyCollectionViaMiscellaneousPayment is requested or GetMultiCurrencyCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch of this collection, whether it comes from the
			' GetMulti method or from the corresponding property.
			_currencyCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_currencyCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Single-argument form. It keeps the current entity factory by passing the collection's
		''' own EntityFactoryToUse.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies linked to this account through employee salary detail rows, caching the
		''' result in its own field.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Example: if always-fetch is True, every call fetches even after the first load. With
			' forceFetch False those rows are added onto the items already present.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaEmployeeSalaryDetail, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Not clearing is the default for non-forced calls, so an always-fetch call merges
				' into the existing contents instead of replacing them.
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				' Relation set "CurrencyCollectionViaEmployeeSalaryDetail" supplies the joins from
				' bank account through salary details to currency.
				_currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Marks the collection as loaded so later non-forced, non-always calls return it
				' straight away.
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
			End If
			Return _currencyCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property CurrencyCollectionViaEmployeeSalaryDetail is requested or GetMultiCurrencyCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Staging sort and cap here, before the first access, makes the initial load already
			' sorted and limited.
			_currencyCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates, keeping the current factory of the employee payment voucher collection.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through employee payment vouchers that reference this account.
		''' It has its own cache and flags.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisting ties this collection's fetch to the entity's transaction, so the read
				' runs in the same transaction as the entity.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaEmployeePaymentVoucher, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Forced calls clear the collection first. Unforced ones keep earlier items and
				' add the new rows.
				_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				' The join path is looked up by the name
				' "CurrencyCollectionViaEmployeePaymentVoucher".
				_currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
				_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Set only after GetMulti returns normally.
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
			End If
			Return _currencyCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaEmployeePaymentVoucher is requested or GetMultiCurrencyCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Assigns the sort expression as given. A later call replaces both values together.
			_currencyCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards to the overload below with the existing factory of this collection.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(forceFetch, _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies linked through customer payment vouchers. Each call either returns the
		''' cached collection or refreshes it in place.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Skipped when the entity has no transaction, in which case the fetch runs on its
				' own.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaCustomerPaymentVoucher, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Keeps prior items unless forced, so repeated always-fetch loads accumulate on
				' top of earlier results.
				_currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				' Joins via the relation set named "CurrencyCollectionViaCustomerPaymentVoucher",
				' filtered on this account's key.
				_currencyCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"))
				_currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
			End If
			' The caller gets the live field, which later fetches may clear or extend.
			Return _currencyCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerPaymentVoucher is requested or GetMultiCurrencyCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Stored on the collection and read at the next GetMulti, with no immediate effect on
			' loaded items.
			_currencyCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_currencyCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's present factory.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through employee receipt vouchers for this account.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' No fetch happens while the entity is serializing or deserializing, so reading this
			' during those steps never triggers a database call.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaEmployeeReceiptVoucher, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Forced refetches start from an empty collection, and unforced ones merge into
				' it.
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				' Uses the relation set registered as
				' "CurrencyCollectionViaEmployeeReceiptVoucher".
				_currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' Later plain calls are served from this cached collection.
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _currencyCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaEmployeeReceiptVoucher is requested or GetMultiCurrencyCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Both settings apply to the next load of this collection only.
			_currencyCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			_currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates while keeping the factory the collection already has.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaBankDepositCash(forceFetch, _currencyCollectionViaBankDepositCash.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through cash bank deposits. This is a separate relation with
		''' its own cache from the bank deposit collection near the top of the class.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaBankDepositCash Or forceFetch Or _alwaysFetchCurrencyCollectionViaBankDepositCash) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaBankDepositCash.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaBankDepositCash, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Not clearing on unforced calls means a first load starts from whatever the
				' collection held before, for example items added by hand.
				_currencyCollectionViaBankDepositCash.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
				' Joins via "CurrencyCollectionViaBankDepositCash", a different path from
				' "CurrencyCollectionViaBankDeposit".
				_currencyCollectionViaBankDepositCash.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaBankDepositCash"))
				_currencyCollectionViaBankDepositCash.SuppressClearInGetMulti = False
				' The cash deposit collection is marked as loaded independently of the other
				' deposit collection.
				_alreadyFetchedCurrencyCollectionViaBankDepositCash = True
			End If
			Return _currencyCollectionViaBankDepositCash
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaBankDepositCash'. These settings will be taken into account
		''' when the property CurrencyCollectionViaBankDepositCash is requested or GetMultiCurrencyCollectionViaBankDepositCash is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Affects only the cash deposit currency collection.
			_currencyCollectionViaBankDepositCash.SortClauses = sortClauses
			_currencyCollectionViaBankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Forwards to the two-argument overload with the current factory.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(forceFetch, _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads currencies reached through customer receipt vouchers referencing this account.
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection is added to the entity's transaction before the query so the read
				' happens inside it.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_currencyCollectionViaCustomerReceiptVoucher, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Forced calls clear first. Otherwise fetched rows are added to the existing
				' items.
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				' Relation set "CurrencyCollectionViaCustomerReceiptVoucher" supplies the joins.
				_currencyCollectionViaCustomerReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"))
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' Recorded as loaded only when GetMulti completes.
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
			End If
			Return _currencyCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerReceiptVoucher is requested or GetMultiCurrencyCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Setting parameters does not reset the fetched flag, so to see new sorting on loaded
			' data the caller must force a refetch.
			_currencyCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_currencyCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Returns customers rather than currencies. It delegates with the customer collection's
		''' current factory.
		''' </summary>
		Public Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch, _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads the customers tied to this account through customer payment vouchers, into a
		''' CustomerCollection with its own cache and flags.
		''' </summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' Same trigger rules as the currency loaders: not yet loaded, forced, or always-fetch,
			' and never while serializing, deserializing or in design mode.
			If (Not _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then MyBase.Transaction.Add(CType(_customerCollectionViaCustomerPaymentVoucher, ITransactionalElement))
				Dim filter As IPredicateExpression = New PredicateExpression
				' The filter is still on the bank account key, so only customers reached from this
				' account's payment vouchers are returned.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))
				' Unforced loads keep previously held customers and add the fetched ones.
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				' Join path comes from the relation set named
				' "CustomerCollectionViaCustomerPaymentVoucher".
				_customerCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"))
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' Marks the customer collection as loaded.
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
			End If
			Return _customerCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CustomerCollectionViaCustomerPaymentVoucher is requested or GetMultiCustomerCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' Sorting and cap are stored for the customer collection's next fetch.
			_customerCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_customerCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Returns customers reached through customer receipt vouchers, delegating to the
		''' two-argument overload with the collection's current factory so that the factory stays
		''' unchanged.
		''' </summary>
		Public Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(forceFetch, _customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

	End Class
End Namespace
