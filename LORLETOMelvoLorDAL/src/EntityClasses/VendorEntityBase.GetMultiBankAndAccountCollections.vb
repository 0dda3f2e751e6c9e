Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Runtime

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase 
		Inherits CommonEntityBase

		''' <summary>
		''' Lazily loads this vendor's payment vouchers into the cached collection and returns it. A
		''' query runs only when the collection has not been loaded yet, when forceFetch is True, or
		''' when the always-fetch flag is set. Otherwise the cached instance is returned as it is.
		''' The same collection object comes back on every call, so all callers share it and see
		''' each other's changes.
		''' </summary>
		Public Overridable Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			' Serializing, deserializing and design mode skip the load entirely. Reading the
			' collection in those states never runs a query, and the collection is returned in
			' whatever state it already has.
			If ((Not _alreadyFetchedVendorPaymentVoucher) Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				' When this entity takes part in a transaction, the collection is enlisted in it
				' before fetching so that the read goes through the same transaction. The
				' ParticipatesInTransaction check stops the collection being added a second time
				' on later loads.
				If Me.ParticipatesInTransaction AndAlso Not _vendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorPaymentVoucher)
				End If
				' A forced load clears the collection first, so its contents are replaced. An
				' unforced load (the first load, or one caused by always-fetch) keeps entities
				' already in the collection, such as ones added in memory, and adds the fetched
				' ones to them. For example, an unforced first call keeps two unsaved vouchers
				' added earlier, while a later call with forceFetch True drops them.
				_vendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				' Nothing leaves the collection's current factory in place. A supplied factory
				' stays set on the collection for all later loads, not only this one.
				If entityFactoryToUse IsNot Nothing Then
					_vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me among the arguments selects which relation the vouchers are
				' filtered on. Moving it to another slot filters on a different related entity.
				' Filter is added to that relation filter, and Nothing adds no extra condition.
				' The sort clauses and item limit stored by
				' SetCollectionParametersVendorPaymentVoucher apply to this query.
				_vendorPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing,  Me, Filter)
				' This reset makes later GetMulti calls made directly on the collection clear it
				' as usual.
				_vendorPaymentVoucher.SuppressClearInGetMulti=False
				' The collection is marked as loaded only after the fetch returns. If
				' GetMultiManyToOne throws, neither this line nor the reset above is reached. The
				' suppress flag then stays as set, the collection still counts as unloaded, and
				' the next call queries again.
				_alreadyFetchedVendorPaymentVoucher = True
			End If
			Return _vendorPaymentVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'VendorPaymentVoucher'. These settings will be taken into account
		''' when the property VendorPaymentVoucher is requested or GetMultiVendorPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_vendorPaymentVoucher.SortClauses = sortClauses
			' These values are stored on the collection and take effect on the next load, not
			' immediately. They stay in force for every later load until they are set again. For
			' example, passing 10 and a sort on a date field makes the next forced load return at
			' most ten vouchers in that order.
			_vendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection VendorReceiptVoucherCollection (using GetMultiVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			' Passing the collection's own factory keeps its current factory rather than replacing
			' it. A filter of Nothing means only the vendor relation restricts the rows.
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in a collection VendorReceiptVoucherCollection (using GetMultiVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		''' <summary> Retrieves in a collection VendorReceiptVoucherCollection (using GetMultiVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="Filter">Extra filter which is appended to the already present filter, if any. </param> 			
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Filter)
		End Function
			
		''' <summary> Retrieves in a collection VendorReceiptVoucherCollection (using GetMultiVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <param name="Filter">Extra filter which is appended to the already present filter, if any. </param> 			
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			' The load rules are the same as in GetMultiVendorPaymentVoucher. A query runs only
			' when the collection is not yet loaded, when the load is forced, or when always-fetch
			' is set. No query runs while serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedVendorReceiptVoucher) Or forceFetch Or _alwaysFetchVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _vendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorReceiptVoucher)
				End If
				_vendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_vendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Here Me goes in the fifth slot, not the sixth as for payment vouchers, because
				' this collection's GetMultiManyToOne takes a different number of relation
				' arguments. Each call must keep Me in the slot for its own vendor relation.
				_vendorReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing,  Me, Filter)
				_vendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedVendorReceiptVoucher = True
			End If
			Return _vendorReceiptVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'VendorReceiptVoucher'. These settings will be taken into account
		''' when the property VendorReceiptVoucher is requested or GetMultiVendorReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_vendorReceiptVoucher.SortClauses = sortClauses
			_vendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection AccountChequeCollection (using GetMultiAccountChequeCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' The collection's current factory is passed through, so the two-argument overload
			' does not replace it.
			Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch, _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection AccountChequeCollection (using GetMultiAccountChequeCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' Loads the account cheques reached through this vendor's payment vouchers. Unlike the
			' direct voucher loads, this overload takes no extra filter. Rows are restricted only
			' by the vendor id predicate built below and by the relations for this field.
			If ((Not _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				' Filters on the current StrVendorId value. The predicate names the vendor under
				' the alias "VendorEntity__", so the relations passed to GetMulti must join the
				' vendor under that same alias. The id is read at load time, and changing
				' StrVendorId later does not refresh an already loaded collection until a forced
				' load.
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The string given to GetRelationsForField must match this field's name exactly.
				' It supplies the relations that bring the vendor into the query, and the filter
				' above depends on them.
				_accountChequeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"))
				_accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
			End If
			Return _accountChequeCollectionViaVendorPaymentVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaVendorPaymentVoucher is requested or GetMultiAccountChequeCollectionViaVendorPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_accountChequeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_accountChequeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection AssetStatusCollection (using GetMultiAssetStatusCollectionViaAsset())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection
			Return GetMultiAssetStatusCollectionViaAsset(forceFetch, _assetStatusCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection AssetStatusCollection (using GetMultiAssetStatusCollectionViaAsset())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection
			' Same pattern for asset statuses reached through assets: the vendor id filter,
			' enlistment in the transaction, and the suppress flag reset after the fetch. Loading
			' this collection does not load or refresh the asset type collection, which has its
			' own flags.
			If ((Not _alreadyFetchedAssetStatusCollectionViaAsset) Or forceFetch Or _alwaysFetchAssetStatusCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _assetStatusCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetStatusCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_assetStatusCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				' "AssetStatusCollectionViaAsset" must match this field's name. Another field's
				' name would join a different path while still filtering on the vendor id.
				_assetStatusCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetStatusCollectionViaAsset"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetStatusCollectionViaAsset = True
			End If
			Return _assetStatusCollectionViaAsset
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'AssetStatusCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetStatusCollectionViaAsset is requested or GetMultiAssetStatusCollectionViaAsset is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersAssetStatusCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_assetStatusCollectionViaAsset.SortClauses = sortClauses
			_assetStatusCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection AssetTypeCollection (using GetMultiAssetTypeCollectionViaAsset())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
			Return GetMultiAssetTypeCollectionViaAsset(forceFetch, _assetTypeCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection AssetTypeCollection (using GetMultiAssetTypeCollectionViaAsset())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
			' Asset types use the same joins through assets as asset statuses, but they are cached
			' separately. A forced load here leaves the asset status collection untouched.
			If ((Not _alreadyFetchedAssetTypeCollectionViaAsset) Or forceFetch Or _alwaysFetchAssetTypeCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _assetTypeCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetTypeCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_assetTypeCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_assetTypeCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetTypeCollectionViaAsset"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetTypeCollectionViaAsset = True
			End If
			Return _assetTypeCollectionViaAsset
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'AssetTypeCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetTypeCollectionViaAsset is requested or GetMultiAssetTypeCollectionViaAsset is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersAssetTypeCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_assetTypeCollectionViaAsset.SortClauses = sortClauses
			_assetTypeCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection BankCollection (using GetMultiBankCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Return GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch, _bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection BankCollection (using GetMultiBankCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' There are two bank collections: this one through receipt vouchers and another
			' through payment vouchers. Each has its own cache, flags, factory and collection
			' parameters, so loading or forcing one never affects the other.
			If ((Not _alreadyFetchedBankCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations here go through receipt vouchers. Swapping in the payment-voucher
				' field name would return the other bank set into this collection.
				_bankCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"))
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankCollectionViaVendorReceiptVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaVendorReceiptVoucher is requested or GetMultiBankCollectionViaVendorReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_bankCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_bankCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection BankCollection (using GetMultiBankCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Return GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch, _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection BankCollection (using GetMultiBankCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' Banks reached through payment vouchers are the counterpart of the receipt-voucher
			' bank load above, and the same load and reset rules apply.
			If ((Not _alreadyFetchedBankCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankCollectionViaVendorPaymentVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaVendorPaymentVoucher is requested or GetMultiBankCollectionViaVendorPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_bankCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_bankCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection BankAccountCollection (using GetMultiBankAccountCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch, _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection BankAccountCollection (using GetMultiBankAccountCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Bank accounts through payment vouchers are cached apart from bank accounts through
			' receipt vouchers. SetCollectionParameters for one does not limit or sort the other.
			If ((Not _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"))
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaVendorPaymentVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorPaymentVoucher is requested or GetMultiBankAccountCollectionViaVendorPaymentVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_bankAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection BankAccountCollection (using GetMultiBankAccountCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch, _bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection BankAccountCollection (using GetMultiBankAccountCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This is the receipt-voucher counterpart of the bank account load above, with the
			' same vendor id filter and the same suppress flag handling.
			If ((Not _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"))
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaVendorReceiptVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorReceiptVoucher is requested or GetMultiBankAccountCollectionViaVendorReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_bankAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection CashAccountCollection (using GetMultiCashAccountCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch, _cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary> Retrieves in a collection CashAccountCollection (using GetMultiCashAccountCollectionViaVendorReceiptVoucher())
		''' and returns that collection.</summary>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Cash accounts reached through receipt vouchers. Like the other loads reached through
			' vouchers, this one takes no extra filter, and an unforced load keeps entities
			' already held in the collection.
			If ((Not _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression 
				filter = New PredicateExpression
				filter.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"))
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaVendorReceiptVoucher
		End Function
		
		''' <summary> Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorReceiptVoucher is requested or GetMultiCashAccountCollectionViaVendorReceiptVoucher is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing to set no sort order. They will be executed in the order found
		''' in the sortClauses IList instance, from 0 to n.</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_cashAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a collection CashAccountCollection (using GetMultiCashAccountCollectionViaVendorPaymentVoucher())
		''' and returns that collection.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' This overload, like the others that take only forceFetch, reuses the collection's
			' current factory.
			Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch, _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		
	End Class
End Namespace
