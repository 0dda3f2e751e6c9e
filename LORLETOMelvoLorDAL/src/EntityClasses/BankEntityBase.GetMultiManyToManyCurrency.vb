Option Strict Off
Option Explicit On

Imports System
Imports System.Data.SqlTypes
Imports System.Security.Permissions
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase
#Region "Methods"
		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' The collection loads on first use, on forceFetch, or on every call when the
			' always-fetch flag for this relation is set. While the entity is being serialized,
			' deserialized or shown in a designer, no query runs and the collection is returned as
			' it stands, possibly empty.
			If ((Not _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				' Enlisting the collection makes its query run inside this entity's transaction,
				' so rows written but not yet committed there are visible. The check keeps the
				' collection from being added twice. Under CF this step is compiled out.
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaVendorPaymentVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Only vouchers tied to this bank's StrBankId are followed. The alias
				' "BankEntity__" names the bank side of the join, so it has to stay in step with
				' the relations passed to GetMulti below.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Without forceFetch the collection is not cleared before loading, so items
				' already in memory stay and fetched rows are merged in. With forceFetch it is
				' emptied first, so rows deleted from the database drop out.
				_cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				' Nothing keeps the collection's current factory. The one-argument overloads pass
				' that same factory back, so they never change it.
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The N:M path through the vendor payment vouchers is looked up by this exact
				' name. The sort clauses and row limit set through
				' SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher apply to
				' this query.
				_cashAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"))
#If Not CF Then
				' Restores normal clearing, so a GetMulti called directly on the collection later
				' starts from an empty list.
				_cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
#End If
				' This is set only after GetMulti returns. If the query throws, the flag stays
				' False and the next call tries again.
				_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
			End If
			' The same instance is returned on every call, so a caller holding it sees later
			' reloads in place.
			Return _cashAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorPaymentVoucher is requested or GetMultiCashAccountCollectionViaVendorPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings stay on the collection and are used by every later fetch, lazy or
			' forced. A collection already loaded is not re-sorted or trimmed until it is fetched
			' again, for example with forceFetch True. A limit of 0 returns all rows.
			_cashAccountCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCurrencyCollectionViaReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			' Passing the collection's own factory leaves it unchanged. With forceFetch False,
			' calls after the first load return the cached rows.
			Return GetMultiCurrencyCollectionViaReceiptVoucher(forceFetch, _currencyCollectionViaReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCurrencyCollectionViaReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' The load rule matches the cash-account fetch: first use, forceFetch or the
			' always-fetch flag, and never while serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedCurrencyCollectionViaReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' The collection is cleared only on forceFetch. A lazy load merges into what it
				' already holds.
				_currencyCollectionViaReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation key "CurrencyCollectionViaReceiptVoucher" selects the path through
				' receipt vouchers. It must match the name GetRelationsForField knows.
				_currencyCollectionViaReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaReceiptVoucher"))
#If Not CF Then
				_currencyCollectionViaReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' This is reached only if the query succeeded, so a failed load is retried on the
				' next call.
				_alreadyFetchedCurrencyCollectionViaReceiptVoucher = True
			End If
			Return _currencyCollectionViaReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaReceiptVoucher is requested or GetMultiCurrencyCollectionViaReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These values take effect on the next fetch of the receipt-voucher currencies, not on
			' rows already loaded.
			_currencyCollectionViaReceiptVoucher.SortClauses=sortClauses
			_currencyCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCurrencyCollectionViaPaymentVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			' This keeps the current factory for the payment-voucher currencies.
			Return GetMultiCurrencyCollectionViaPaymentVoucher(forceFetch, _currencyCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCurrencyCollectionViaPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' This collection is separate from the receipt-voucher currencies, so each has its own
			' fetched and always-fetch flags and loads independently.
			If ((Not _alreadyFetchedCurrencyCollectionViaPaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaPaymentVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' A forced reload empties the collection first. Otherwise new rows are merged with
				' those in memory.
				_currencyCollectionViaPaymentVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The path runs through payment vouchers. The same currency can appear here and in
				' the receipt-voucher collection.
				_currencyCollectionViaPaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPaymentVoucher"))
#If Not CF Then
				_currencyCollectionViaPaymentVoucher.SuppressClearInGetMulti=False
#End If
				' The flag is set only after a successful query.
				_alreadyFetchedCurrencyCollectionViaPaymentVoucher = True
			End If
			Return _currencyCollectionViaPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaPaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPaymentVoucher is requested or GetMultiCurrencyCollectionViaPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The row limit and sort apply only to the payment-voucher currencies and only from
			' the next fetch on.
			_currencyCollectionViaPaymentVoucher.SortClauses=sortClauses
			_currencyCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			' This keeps the collection's own factory for the employee-receipt currencies.
			Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' There is no query during serialization, deserialization or design mode, even with
			' forceFetch True.
			If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaEmployeeReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Without forceFetch, earlier rows stay and the fetched ones are merged in.
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The join goes through employee receipt vouchers, selected by the name given
				' here.
				_currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
#If Not CF Then
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' A failed query leaves this False, so the next call queries again.
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _currencyCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaEmployeeReceiptVoucher is requested or GetMultiCurrencyCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings persist on the collection and apply to the next fetch.
			_currencyCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As CurrencyCollection
			' This keeps the current factory for the miscellaneous-revenue currencies.
			Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(forceFetch, _currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' The collection loads once unless forceFetch or the always-fetch flag asks again.
			' Serialization, deserialization and design mode skip the query.
			If ((Not _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue) Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaMiscellaneousRevenue)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Only forceFetch clears the collection before loading.
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Currencies are reached through miscellaneous revenue records rather than
				' vouchers, using this relation name.
				_currencyCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"))
#If Not CF Then
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
#End If
				' The flag is set only once the query has returned.
				_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
			End If
			Return _currencyCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property CurrencyCollectionViaMiscellaneousRevenue is requested or GetMultiCurrencyCollectionViaMiscellaneousRevenue is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These values apply to the revenue currencies from their next fetch.
			_currencyCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
			_currencyCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			' This keeps the current factory for the customer-receipt currencies.
			Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(forceFetch, _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' The same guard as the other fetches applies: first use, forceFetch or always-fetch,
			' and never in serialization, deserialization or design mode.
			If ((Not _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaCustomerReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' A non-forced load keeps existing items and merges in new rows.
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The path goes through customer receipt vouchers under this relation name.
				_currencyCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"))
#If Not CF Then
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' This is set only after success, so an exception leads to a retry on the next
				' call.
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
			End If
			Return _currencyCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerReceiptVoucher is requested or GetMultiCurrencyCollectionViaCustomerReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings affect only this collection, starting with its next fetch.
			_currencyCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_currencyCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerCollection
			' This keeps the current factory for customers reached through customer receipt
			' vouchers.
			Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(forceFetch, _customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' Customers load lazily, with a forced or always-fetch reload, and not during
			' serialization, deserialization or design mode.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerCollectionViaCustomerReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Only forceFetch clears the collection, so stale customers drop out only on a
				' forced reload.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This follows customer receipt vouchers to their customers under this relation
				' name.
				_customerCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"))
#If Not CF Then
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' The flag is set only once the query has returned.
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
			End If
			Return _customerCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CustomerCollectionViaCustomerReceiptVoucher is requested or GetMultiCustomerCollectionViaCustomerReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The limit and sort apply to the next customer fetch.
			_customerCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_customerCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
			' This keeps the current factory for employees reached through employee receipt
			' vouchers.
			Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' The guard matches the other fetches. A skipped query returns the collection as it
			' is.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeCollectionViaEmployeeReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' A non-forced load merges with the employees already held.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This follows employee receipt vouchers to their employees, keyed by this name.
				_employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
#If Not CF Then
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' This is set only after a successful query.
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeeCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings take effect on the next employee fetch.
			_employeeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeePurposeCollection
			' This keeps the current factory for employee purposes.
			Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePurposeCollection
			' Purposes load on first use, forceFetch or always-fetch, and never while serializing,
			' deserializing or in design mode.
			If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Only a forced reload clears the purposes held in memory.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This follows employee receipt vouchers to their purposes, keyed by this name.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
#If Not CF Then
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' A failed query leaves this False for a retry.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeePurposeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' This applies to the next fetch of the employee purposes.
			_employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
			' This keeps the current factory for payment types reached through vendor receipt
			' vouchers.
			Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch, _paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		''' <param name="entityFactoryToUse">The EntityFactory to use to create the collection to load.</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' The same load guard applies. Payment types reached through vendor payment vouchers
			' are kept in a separate collection with its own flags.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
#If Not CF Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaVendorReceiptVoucher)
				End If
#End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))
#If Not CF Then
				' Only forceFetch clears the collection before loading.
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=(Not forceFetch)
#End If
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The path runs through vendor receipt vouchers under this relation name.
				_paymentTypeCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"))
#If Not CF Then
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
#End If
				' This is set only after the query succeeds.
				_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaVendorReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For detailed documentation see the related GetMulti method.</remarks>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The limit and sort take effect on the next fetch of these payment types.
			_paymentTypeCollectionViaVendorReceiptVoucher.SortClauses=sortClauses
			_paymentTypeCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all entities related to this BankEntity via a N:M relation.</summary>
		''' <param name="forceFetch">When set to true, any previously fetched related entities will be re-fetched from the
		''' persistent storage.</param>
		Public Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
			' This keeps the collection's current factory for payment types reached through vendor
			' payment vouchers.
			Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch, _paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

#End Region

	End Class
End Namespace
