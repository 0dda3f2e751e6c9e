Imports System
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves the related entity of type 'CashAccountEntity' stored in this entity. The CashAccountEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CashAccountEntity 
		''' instances for this entity. If the related CashAccountEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CashAccountCollection</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' A fetch runs when nothing was fetched yet, when the caller forces it, or when the
			' always-fetch flag is set. It never runs while the entity is being serialized or
			' deserialized or is in design mode. In those cases the collection is returned as it
			' stands, which can be empty.
			If ((Not _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlisting the collection makes its read part of the same transaction as this
				' entity. The check keeps it from being added to the transaction a second time on
				' a later fetch.
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_cashAccountCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate targets the vendor under the alias "VendorEntity__", so the
				' relations used for this field must join the vendor under that same alias. Cash
				' accounts are reached through those relations; this filter only pins the vendor
				' row to this entity's StrVendorId.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' When not forcing, the rows read are added to whatever the collection already
				' holds instead of replacing it. A forced fetch clears the collection first, so
				' forceFetch is the way to drop stale entries.
				Me._cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = (Not forceFetch)
				' A Nothing factory leaves the collection's current factory in place.
				If entityFactoryToUse IsNot Nothing Then
					Me._cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._cashAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"))
				' The flag is reset right after the read so that a later GetMulti called directly
				' on this collection clears it as usual. If GetMulti throws, this line and the
				' next are skipped. The suppress flag then stays as it was set and the collection
				' still counts as not fetched, so the next call reads again.
				Me._cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' From here on, calls return the cached collection without a database read unless
				' forceFetch or the always-fetch flag is set.
				Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
			End If
			' Every call returns the same collection instance, fetched or not, so a caller holding
			' it sees the results of later refetches.
			Return Me._cashAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorPaymentVoucher is requested or GetMultiCashAccountCollectionViaVendorPaymentVoucher is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Sort and limit are only stored on the collection and take effect when a fetch
			' actually runs. After the first fetch, new settings show only with forceFetch or the
			' always-fetch flag.
			Me._cashAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			Me._cashAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CreditMemoPurposeEntity' stored in this entity. The CreditMemoPurposeEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CreditMemoPurposeEntity 
		''' instances for this entity. If the related CreditMemoPurposeEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CreditMemoPurposeCollection</returns>
		Public Function GetMultiCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal forceFetch As Boolean) As CreditMemoPurposeCollection
			' The collection's own current factory is passed, so the factory in use stays
			' unchanged.
			Return GetMultiCreditMemoPurposeCollectionViaVendorCreditMemo(forceFetch, _creditMemoPurposeCollectionViaVendorCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CreditMemoPurposeEntity' stored in this entity. The CreditMemoPurposeEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CreditMemoPurposeEntity 
		''' instances for this entity. If the related CreditMemoPurposeEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CreditMemoPurposeCollection</returns>
		Public Overridable Function GetMultiCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CreditMemoPurposeCollection
			' This follows the same rule as the cash account fetch. There is no fetch during
			' serialization, deserialization or design mode, and the cached contents are reused
			' unless forced or always-fetch is set.
			If ((Not _alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo) Or forceFetch Or _alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted only once, and only when this entity is in a
				' transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _creditMemoPurposeCollectionViaVendorCreditMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_creditMemoPurposeCollectionViaVendorCreditMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The vendor alias here must match the one used by the relations for
				' CreditMemoPurposeCollectionViaVendorCreditMemo.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Without forceFetch the rows are merged into the existing contents; with it the
				' collection is cleared first.
				Me._creditMemoPurposeCollectionViaVendorCreditMemo.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._creditMemoPurposeCollectionViaVendorCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._creditMemoPurposeCollectionViaVendorCreditMemo.GetMulti(filter, GetRelationsForField("CreditMemoPurposeCollectionViaVendorCreditMemo"))
				' This restores normal clearing for direct GetMulti calls. It is skipped if the
				' read throws, and the collection then stays marked as not fetched.
				Me._creditMemoPurposeCollectionViaVendorCreditMemo.SuppressClearInGetMulti = False
				Me._alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = True
			End If
			Return Me._creditMemoPurposeCollectionViaVendorCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CreditMemoPurposeCollectionViaVendorCreditMemo'. These settings will be taken into account
		''' when the property CreditMemoPurposeCollectionViaVendorCreditMemo is requested or GetMultiCreditMemoPurposeCollectionViaVendorCreditMemo is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings apply only to the next fetch that runs, not to data already loaded.
			Me._creditMemoPurposeCollectionViaVendorCreditMemo.SortClauses = sortClauses
			Me._creditMemoPurposeCollectionViaVendorCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaPurchaseReturn(ByVal forceFetch As Boolean) As CurrencyCollection
			' The collection's own factory is passed back in, so it stays unchanged.
			Return GetMultiCurrencyCollectionViaPurchaseReturn(forceFetch, _currencyCollectionViaPurchaseReturn.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' Currencies reached through purchase returns are cached separately from the other
			' currency collections. A fetch here does not fill or refresh the others.
			If ((Not _alreadyFetchedCurrencyCollectionViaPurchaseReturn) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseReturn.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaPurchaseReturn)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter uses the same vendor alias as the other collections. The relations
				' for CurrencyCollectionViaPurchaseReturn must use it too.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Only a forced fetch clears earlier rows first.
				Me._currencyCollectionViaPurchaseReturn.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaPurchaseReturn.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseReturn"))
				' This is not reached if GetMulti throws, and the next call retries the read.
				Me._currencyCollectionViaPurchaseReturn.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaPurchaseReturn = True
			End If
			Return Me._currencyCollectionViaPurchaseReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchaseReturn'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPurchaseReturn is requested or GetMultiCurrencyCollectionViaPurchaseReturn is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The new sort and limit need a fetch to run before they take effect.
			Me._currencyCollectionViaPurchaseReturn.SortClauses = sortClauses
			Me._currencyCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaServicePurchase(ByVal forceFetch As Boolean) As CurrencyCollection
			' The current factory of the collection is reused.
			Return GetMultiCurrencyCollectionViaServicePurchase(forceFetch, _currencyCollectionViaServicePurchase.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' Serialization, deserialization and design mode suppress the read and return the
			' collection as it is.
			If ((Not _alreadyFetchedCurrencyCollectionViaServicePurchase) Or forceFetch Or _alwaysFetchCurrencyCollectionViaServicePurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaServicePurchase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaServicePurchase)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for CurrencyCollectionViaServicePurchase.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' A non-forced read merges into the current contents.
				Me._currencyCollectionViaServicePurchase.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaServicePurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaServicePurchase.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaServicePurchase"))
				' The flag is reset so that the collection's own GetMulti clears normally
				' afterwards.
				Me._currencyCollectionViaServicePurchase.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaServicePurchase = True
			End If
			Return Me._currencyCollectionViaServicePurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaServicePurchase'. These settings will be taken into account
		''' when the property CurrencyCollectionViaServicePurchase is requested or GetMultiCurrencyCollectionViaServicePurchase is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaServicePurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings are stored and not applied until the next fetch.
			Me._currencyCollectionViaServicePurchase.SortClauses = sortClauses
			Me._currencyCollectionViaServicePurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaPurchase(ByVal forceFetch As Boolean) As CurrencyCollection
			' The factory already set on the collection is kept.
			Return GetMultiCurrencyCollectionViaPurchase(forceFetch, _currencyCollectionViaPurchase.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' This runs the read at most once per entity unless forced or always-fetch is set.
			If ((Not _alreadyFetchedCurrencyCollectionViaPurchase) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaPurchase)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for CurrencyCollectionViaPurchase.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Forcing clears the collection before the read; otherwise the rows are added to
				' what is there.
				Me._currencyCollectionViaPurchase.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaPurchase.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchase"))
				' This is skipped when the read throws, which leaves the collection marked as not
				' fetched.
				Me._currencyCollectionViaPurchase.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaPurchase = True
			End If
			Return Me._currencyCollectionViaPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchase'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPurchase is requested or GetMultiCurrencyCollectionViaPurchase is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' After the first fetch, these only show with forceFetch or the always-fetch flag.
			Me._currencyCollectionViaPurchase.SortClauses = sortClauses
			Me._currencyCollectionViaPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As CurrencyCollection
			' The collection's current factory is reused.
			Return GetMultiCurrencyCollectionViaPurchaseCost(forceFetch, _currencyCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' While serializing, deserializing or in design mode, the cached collection is
			' returned without a read.
			If ((Not _alreadyFetchedCurrencyCollectionViaPurchaseCost) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseCost) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseCost.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaPurchaseCost)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for CurrencyCollectionViaPurchaseCost.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Without forceFetch, earlier contents are kept and the new rows are added to
				' them.
				Me._currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseCost"))
				' This restores normal clearing for later direct GetMulti calls.
				Me._currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = True
			End If
			Return Me._currencyCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPurchaseCost is requested or GetMultiCurrencyCollectionViaPurchaseCost is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings take effect on the next fetch that actually runs.
			Me._currencyCollectionViaPurchaseCost.SortClauses = sortClauses
			Me._currencyCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaAssetPurchase(ByVal forceFetch As Boolean) As CurrencyCollection
			' The factory already on the collection stays in use.
			Return GetMultiCurrencyCollectionViaAssetPurchase(forceFetch, _currencyCollectionViaAssetPurchase.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' The read is skipped when already fetched, unless forced or always-fetch is set.
			If ((Not _alreadyFetchedCurrencyCollectionViaAssetPurchase) Or forceFetch Or _alwaysFetchCurrencyCollectionViaAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaAssetPurchase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaAssetPurchase)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for CurrencyCollectionViaAssetPurchase.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Only a forced read starts from an empty collection.
				Me._currencyCollectionViaAssetPurchase.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaAssetPurchase.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaAssetPurchase"))
				' This is not reached if the read throws, so the next call tries again.
				Me._currencyCollectionViaAssetPurchase.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaAssetPurchase = True
			End If
			Return Me._currencyCollectionViaAssetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaAssetPurchase'. These settings will be taken into account
		''' when the property CurrencyCollectionViaAssetPurchase is requested or GetMultiCurrencyCollectionViaAssetPurchase is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings are not applied to rows already loaded.
			Me._currencyCollectionViaAssetPurchase.SortClauses = sortClauses
			Me._currencyCollectionViaAssetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaPurchaseOrder(ByVal forceFetch As Boolean) As CurrencyCollection
			' The collection's own factory is passed, so nothing changes there.
			Return GetMultiCurrencyCollectionViaPurchaseOrder(forceFetch, _currencyCollectionViaPurchaseOrder.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' stored in this entity. The CurrencyEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the CurrencyEntity 
		''' instances for this entity. If the related CurrencyEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' No read takes place during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedCurrencyCollectionViaPurchaseOrder) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseOrder.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaPurchaseOrder)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for CurrencyCollectionViaPurchaseOrder.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' A non-forced read adds to the existing contents.
				Me._currencyCollectionViaPurchaseOrder.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._currencyCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaPurchaseOrder.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseOrder"))
				' The flag is reset so the collection clears normally on direct GetMulti calls.
				Me._currencyCollectionViaPurchaseOrder.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaPurchaseOrder = True
			End If
			Return Me._currencyCollectionViaPurchaseOrder
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchaseOrder'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPurchaseOrder is requested or GetMultiCurrencyCollectionViaPurchaseOrder is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' A forced fetch is needed for new settings once data is loaded.
			Me._currencyCollectionViaPurchaseOrder.SortClauses = sortClauses
			Me._currencyCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'DebitMemoPurposeEntity' stored in this entity. The DebitMemoPurposeEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the DebitMemoPurposeEntity 
		''' instances for this entity. If the related DebitMemoPurposeEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>DebitMemoPurposeCollection</returns>
		Public Function GetMultiDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal forceFetch As Boolean) As DebitMemoPurposeCollection
			' The factory currently set on the collection is reused.
			Return GetMultiDebitMemoPurposeCollectionViaVendorDebitMemo(forceFetch, _debitMemoPurposeCollectionViaVendorDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'DebitMemoPurposeEntity' stored in this entity. The DebitMemoPurposeEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the DebitMemoPurposeEntity 
		''' instances for this entity. If the related DebitMemoPurposeEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>DebitMemoPurposeCollection</returns>
		Public Overridable Function GetMultiDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As DebitMemoPurposeCollection
			' Cached contents are returned unless forced or always-fetch is set.
			If ((Not _alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo) Or forceFetch Or _alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _debitMemoPurposeCollectionViaVendorDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_debitMemoPurposeCollectionViaVendorDebitMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for
				' DebitMemoPurposeCollectionViaVendorDebitMemo.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Forcing clears the earlier rows before reading.
				Me._debitMemoPurposeCollectionViaVendorDebitMemo.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._debitMemoPurposeCollectionViaVendorDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._debitMemoPurposeCollectionViaVendorDebitMemo.GetMulti(filter, GetRelationsForField("DebitMemoPurposeCollectionViaVendorDebitMemo"))
				' This is skipped if GetMulti throws, leaving the collection marked as not
				' fetched.
				Me._debitMemoPurposeCollectionViaVendorDebitMemo.SuppressClearInGetMulti = False
				Me._alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = True
			End If
			Return Me._debitMemoPurposeCollectionViaVendorDebitMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'DebitMemoPurposeCollectionViaVendorDebitMemo'. These settings will be taken into account
		''' when the property DebitMemoPurposeCollectionViaVendorDebitMemo is requested or GetMultiDebitMemoPurposeCollectionViaVendorDebitMemo is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The values are stored for the next fetch that runs.
			Me._debitMemoPurposeCollectionViaVendorDebitMemo.SortClauses = sortClauses
			Me._debitMemoPurposeCollectionViaVendorDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'LocationEntity' stored in this entity. The LocationEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the LocationEntity 
		''' instances for this entity. If the related LocationEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>LocationCollection</returns>
		Public Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean) As LocationCollection
			' The collection keeps its current factory.
			Return GetMultiLocationCollectionViaAsset(forceFetch, _locationCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity of type 'LocationEntity' stored in this entity. The LocationEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the LocationEntity 
		''' instances for this entity. If the related LocationEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>LocationCollection</returns>
		Public Overridable Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LocationCollection
			' Design mode and serialization in either direction suppress the read.
			If ((Not _alreadyFetchedLocationCollectionViaAsset) Or forceFetch Or _alwaysFetchLocationCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _locationCollectionViaAsset.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_locationCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the relations for LocationCollectionViaAsset.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				' Without forceFetch the read merges into what the collection holds.
				Me._locationCollectionViaAsset.SuppressClearInGetMulti = (Not forceFetch)
				If entityFactoryToUse IsNot Nothing Then
					Me._locationCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._locationCollectionViaAsset.GetMulti(filter, GetRelationsForField("LocationCollectionViaAsset"))
				' This restores normal clearing for later direct reads of the collection.
				Me._locationCollectionViaAsset.SuppressClearInGetMulti = False
				Me._alreadyFetchedLocationCollectionViaAsset = True
			End If
			Return Me._locationCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'LocationCollectionViaAsset'. These settings will be taken into account
		''' when the property LocationCollectionViaAsset is requested or GetMultiLocationCollectionViaAsset is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersLocationCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These take effect only when a fetch next runs.
			Me._locationCollectionViaAsset.SortClauses = sortClauses
			Me._locationCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'ManufacturerEntity' stored in this entity. The ManufacturerEntity instance will be fetched from the database using the GetMulti for
		''' the related entities, if it hasn't been fetched before. This function can be used from several OR mapping elements as the base element to fetch the ManufacturerEntity 
		''' instances for this entity. If the related ManufacturerEntity instance wasn't fetched yet and is empty, inspect the <i>ErrorOccurred</i> property of this entity. If ErrorOccurred is true
		''' an exception was thrown caused by an runtime error.
		''' </summary>
		''' <returns>ManufacturerCollection</returns>
		Public Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean) As ManufacturerCollection
			' The manufacturer collection's own factory is passed back, so the factory in use does
			' not change.
			Return GetMultiManufacturerCollectionViaAsset(forceFetch, _manufacturerCollectionViaAsset.EntityFactoryToUse)
		End Function


	End Class
End Namespace
