Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
Partial Public MustInherit Class CurrencyEntityBase
	Inherits CommonEntityBase

#Region "Public Routines"

#Region "Journal Collection"
	''' <summary> Retrieves in a collection all Journal entities related to this entity
	''' </summary>
	Public Function GetMultiJournal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
		' With no filter, all related rows are fetched. The result is cached, so later calls
		' without forceFetch get this same set back.
		Return GetMultiJournal(forceFetch, _journal.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all Journal entities related to this entity
	''' </summary>
	Public Function GetMultiJournal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
		Return GetMultiJournal(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all Journal entities related to this entity
	''' </summary>
	Public Function GetMultiJournal(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
		' The filter is applied only when a fetch actually runs. After a first load, pass
		' forceFetch as True for a different filter to take effect.
		Return GetMultiJournal(forceFetch, _journal.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all Journal entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiJournal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
		' The collection is queried only when it has not been loaded yet, when forceFetch is True,
		' or when the always-fetch flag is set. It is never queried while this entity is being
		' serialized or deserialized, or in design mode. Otherwise the cached collection comes
		' back untouched, and any filter passed in is ignored. If this entity was never loaded,
		' that collection is empty.
		If ( (not _alreadyFetchedJournal) OR forceFetch OR _alwaysFetchJournal) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			' Enlisting the collection puts its fetch inside this entity's transaction. The
			' ParticipatesInTransaction check keeps the same collection from being added to the
			' transaction twice on later calls.
			If ParticipatesInTransaction AndAlso Not _journal.ParticipatesInTransaction Then
				Transaction.Add(_journal)
			End If
			' Without forceFetch the collection is not cleared before the fetch, so fetched rows
			' join the items already held. With forceFetch it is cleared and refilled.
			_journal.SuppressClearInGetMulti = Not forceFetch
			' Passing Nothing keeps the factory the collection already has. The shorter overloads
			' pass the collection's own factory, so they never change it.
			If entityFactoryToUse IsNot Nothing Then
				_journal.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency is the only related-entity argument, so the fetch returns the Journal
			' rows tied to it, narrowed further by Filter when one is given.
			_journal.GetMultiManyToOne(Me, Filter)
			' Resetting to False means a later GetMulti called directly on the shared collection
			' clears it as usual, whatever this call used.
			_journal.SuppressClearInGetMulti = False

			' This is set only after the fetch returns. A fetch that throws leaves it False, so
			' the next call queries again.
			_alreadyFetchedJournal = True
		End If
		' Every call returns the same collection instance held by this entity. Callers that change
		' it change what later calls return.
		Return _journal
	End Function

	''' <summary> Sets the collection parameters for the collection for 'Journal'. These settings will be taken into account
	''' when the property Journal is requested or GetMultiJournal is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersJournal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' Sort and limit are only stored on the collection and apply to the next fetch. An already
		' loaded collection keeps its old order and size until it is fetched again.
		_journal.SortClauses=sortClauses
		_journal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "MiscellaneousPayment Collection"
	''' <summary> Retrieves in a collection all MiscellaneousPayment entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all MiscellaneousPayment entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all MiscellaneousPayment entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all MiscellaneousPayment entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		' The same rules as the Journal fetch apply: a query runs only on first load, with
		' forceFetch, or with the always-fetch flag.
		If ( (not _alreadyFetchedMiscellaneousPayment) OR forceFetch OR _alwaysFetchMiscellaneousPayment) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _miscellaneousPayment.ParticipatesInTransaction Then
				Transaction.Add(_miscellaneousPayment)
			End If
			' Without forceFetch, fetched rows are added to the existing items instead of
			' replacing them.
			_miscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the fourth of the six related-entity positions. The other
			' positions stay Nothing. Moving Me to another position would match on a different
			' relation.
			_miscellaneousPayment.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
			_miscellaneousPayment.SuppressClearInGetMulti = False

			_alreadyFetchedMiscellaneousPayment = True
		End If
		Return _miscellaneousPayment
	End Function

	''' <summary> Sets the collection parameters for the collection for 'MiscellaneousPayment'. These settings will be taken into account
	''' when the property MiscellaneousPayment is requested or GetMultiMiscellaneousPayment is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_miscellaneousPayment.SortClauses=sortClauses
		_miscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "MiscellaneousRevenue Collection"
	''' <summary> Retrieves in a collection all MiscellaneousRevenue entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all MiscellaneousRevenue entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Return GetMultiMiscellaneousRevenue(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all MiscellaneousRevenue entities related to this entity
	''' </summary>
	Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all MiscellaneousRevenue entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		' The same fetch rules apply. The filter is ignored when the cached collection is
		' returned.
		If ( (not _alreadyFetchedMiscellaneousRevenue) OR forceFetch OR _alwaysFetchMiscellaneousRevenue) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _miscellaneousRevenue.ParticipatesInTransaction Then
				Transaction.Add(_miscellaneousRevenue)
			End If
			_miscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_miscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the fourth of the five related-entity positions, and the rest
			' stay Nothing. The argument order differs from the MiscellaneousPayment call even
			' though the position number is the same.
			_miscellaneousRevenue.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Filter)
			_miscellaneousRevenue.SuppressClearInGetMulti = False

			_alreadyFetchedMiscellaneousRevenue = True
		End If
		Return _miscellaneousRevenue
	End Function

	''' <summary> Sets the collection parameters for the collection for 'MiscellaneousRevenue'. These settings will be taken into account
	''' when the property MiscellaneousRevenue is requested or GetMultiMiscellaneousRevenue is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_miscellaneousRevenue.SortClauses=sortClauses
		_miscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "PaymentVoucher Collection"
	''' <summary> Retrieves in a collection all PaymentVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
		Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all PaymentVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
		Return GetMultiPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all PaymentVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
		Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all PaymentVoucher entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
		' The same fetch rules apply: without forceFetch or the always-fetch flag, only the first
		' call queries.
		If ( (not _alreadyFetchedPaymentVoucher) OR forceFetch OR _alwaysFetchPaymentVoucher) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _paymentVoucher.ParticipatesInTransaction Then
				Transaction.Add(_paymentVoucher)
			End If
			_paymentVoucher.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_paymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the third of the three related-entity positions. The first two
			' stay Nothing.
			_paymentVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
			_paymentVoucher.SuppressClearInGetMulti = False

			_alreadyFetchedPaymentVoucher = True
		End If
		Return _paymentVoucher
	End Function

	''' <summary> Sets the collection parameters for the collection for 'PaymentVoucher'. These settings will be taken into account
	''' when the property PaymentVoucher is requested or GetMultiPaymentVoucher is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_paymentVoucher.SortClauses=sortClauses
		_paymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "Purchase Collection"
	''' <summary> Retrieves in a collection all Purchase entities related to this entity
	''' </summary>
	Public Function GetMultiPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Return GetMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all Purchase entities related to this entity
	''' </summary>
	Public Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Return GetMultiPurchase(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all Purchase entities related to this entity
	''' </summary>
	Public Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Return GetMultiPurchase(forceFetch, _purchase.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all Purchase entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		' The same fetch rules apply. A filter given after the first load needs forceFetch to be
		' used.
		If ( (not _alreadyFetchedPurchase) OR forceFetch OR _alwaysFetchPurchase) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _purchase.ParticipatesInTransaction Then
				Transaction.Add(_purchase)
			End If
			_purchase.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_purchase.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the first of the three related-entity positions. The other two
			' stay Nothing.
			_purchase.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_purchase.SuppressClearInGetMulti = False

			_alreadyFetchedPurchase = True
		End If
		Return _purchase
	End Function

	''' <summary> Sets the collection parameters for the collection for 'Purchase'. These settings will be taken into account
	''' when the property Purchase is requested or GetMultiPurchase is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_purchase.SortClauses=sortClauses
		_purchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "PurchaseCost Collection"
	''' <summary> Retrieves in a collection all PurchaseCost entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Return GetMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all PurchaseCost entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Return GetMultiPurchaseCost(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all PurchaseCost entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Return GetMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all PurchaseCost entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedPurchaseCost) OR forceFetch OR _alwaysFetchPurchaseCost) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _purchaseCost.ParticipatesInTransaction Then
				Transaction.Add(_purchaseCost)
			End If
			_purchaseCost.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_purchaseCost.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the first of the four related-entity positions. The remaining
			' three stay Nothing.
			_purchaseCost.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Filter)
			_purchaseCost.SuppressClearInGetMulti = False

			_alreadyFetchedPurchaseCost = True
		End If
		Return _purchaseCost
	End Function

	''' <summary> Sets the collection parameters for the collection for 'PurchaseCost'. These settings will be taken into account
	''' when the property PurchaseCost is requested or GetMultiPurchaseCost is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_purchaseCost.SortClauses=sortClauses
		_purchaseCost.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "PurchaseOrder Collection"
	''' <summary> Retrieves in a collection all PurchaseOrder entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Return GetMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all PurchaseOrder entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Return GetMultiPurchaseOrder(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all PurchaseOrder entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Return GetMultiPurchaseOrder(forceFetch, _purchaseOrder.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all PurchaseOrder entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedPurchaseOrder) OR forceFetch OR _alwaysFetchPurchaseOrder) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _purchaseOrder.ParticipatesInTransaction Then
				Transaction.Add(_purchaseOrder)
			End If
			_purchaseOrder.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_purchaseOrder.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the first of the three related-entity positions, with the
			' others Nothing.
			_purchaseOrder.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_purchaseOrder.SuppressClearInGetMulti = False

			_alreadyFetchedPurchaseOrder = True
		End If
		Return _purchaseOrder
	End Function

	''' <summary> Sets the collection parameters for the collection for 'PurchaseOrder'. These settings will be taken into account
	''' when the property PurchaseOrder is requested or GetMultiPurchaseOrder is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersPurchaseOrder(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_purchaseOrder.SortClauses=sortClauses
		_purchaseOrder.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "PurchaseReturn Collection"
	''' <summary> Retrieves in a collection all PurchaseReturn entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Return GetMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all PurchaseReturn entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Return GetMultiPurchaseReturn(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all PurchaseReturn entities related to this entity
	''' </summary>
	Public Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Return GetMultiPurchaseReturn(forceFetch, _purchaseReturn.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all PurchaseReturn entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedPurchaseReturn) OR forceFetch OR _alwaysFetchPurchaseReturn) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _purchaseReturn.ParticipatesInTransaction Then
				Transaction.Add(_purchaseReturn)
			End If
			_purchaseReturn.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_purchaseReturn.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the first of the three related-entity positions, with the
			' others Nothing.
			_purchaseReturn.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_purchaseReturn.SuppressClearInGetMulti = False

			_alreadyFetchedPurchaseReturn = True
		End If
		Return _purchaseReturn
	End Function

	''' <summary> Sets the collection parameters for the collection for 'PurchaseReturn'. These settings will be taken into account
	''' when the property PurchaseReturn is requested or GetMultiPurchaseReturn is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersPurchaseReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_purchaseReturn.SortClauses=sortClauses
		_purchaseReturn.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "ReceiptVoucher Collection"
	''' <summary> Retrieves in a collection all ReceiptVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all ReceiptVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		Return GetMultiReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all ReceiptVoucher entities related to this entity
	''' </summary>
	Public Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all ReceiptVoucher entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedReceiptVoucher) OR forceFetch OR _alwaysFetchReceiptVoucher) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _receiptVoucher.ParticipatesInTransaction Then
				Transaction.Add(_receiptVoucher)
			End If
			_receiptVoucher.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_receiptVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the third of the three related-entity positions, matching the
			' PaymentVoucher call. The first two stay Nothing.
			_receiptVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
			_receiptVoucher.SuppressClearInGetMulti = False

			_alreadyFetchedReceiptVoucher = True
		End If
		Return _receiptVoucher
	End Function

	''' <summary> Sets the collection parameters for the collection for 'ReceiptVoucher'. These settings will be taken into account
	''' when the property ReceiptVoucher is requested or GetMultiReceiptVoucher is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_receiptVoucher.SortClauses=sortClauses
		_receiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "ServicePurchase Collection"
	''' <summary> Retrieves in a collection all ServicePurchase entities related to this entity
	''' </summary>
	Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Return GetMultiServicePurchase(forceFetch, _servicePurchase.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all ServicePurchase entities related to this entity
	''' </summary>
	Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Return GetMultiServicePurchase(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all ServicePurchase entities related to this entity
	''' </summary>
	Public Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Return GetMultiServicePurchase(forceFetch, _servicePurchase.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all ServicePurchase entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiServicePurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedServicePurchase) OR forceFetch OR _alwaysFetchServicePurchase) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _servicePurchase.ParticipatesInTransaction Then
				Transaction.Add(_servicePurchase)
			End If
			_servicePurchase.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_servicePurchase.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the first of the two related-entity positions, and the second
			' stays Nothing.
			_servicePurchase.GetMultiManyToOne(Me, Nothing, Filter)
			_servicePurchase.SuppressClearInGetMulti = False

			_alreadyFetchedServicePurchase = True
		End If
		Return _servicePurchase
	End Function

	''' <summary> Sets the collection parameters for the collection for 'ServicePurchase'. These settings will be taken into account
	''' when the property ServicePurchase is requested or GetMultiServicePurchase is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersServicePurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_servicePurchase.SortClauses=sortClauses
		_servicePurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

#Region "Vendor Collection"
	''' <summary> Retrieves in a collection all Vendor entities related to this entity
	''' </summary>
	Public Function GetMultiVendor(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Return GetMultiVendor(forceFetch, _vendor.EntityFactoryToUse, Nothing)
	End Function

	''' <summary> Retrieves in a collection all Vendor entities related to this entity
	''' </summary>
	Public Function GetMultiVendor(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Return GetMultiVendor(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary> Retrieves in a collection all Vendor entities related to this entity
	''' </summary>
	Public Function GetMultiVendor(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Return GetMultiVendor(forceFetch, _vendor.EntityFactoryToUse, Filter)
	End Function
	''' <summary> Retrieves in a collection (using a filter) all Vendor entities related to this entity
	''' </summary>
	Public Overridable Function GetMultiVendor(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		' The same fetch rules apply as for the other related collections.
		If ( (not _alreadyFetchedVendor) OR forceFetch OR _alwaysFetchVendor) AndAlso not me.IsSerializing AndAlso not me.IsDeserializing AndAlso Not InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _vendor.ParticipatesInTransaction Then
				Transaction.Add(_vendor)
			End If
			_vendor.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_vendor.EntityFactoryToUse = entityFactoryToUse
			End If
			' This currency goes in the second of the two related-entity positions. The first
			' stays Nothing.
			_vendor.GetMultiManyToOne(Nothing, Me, Filter)
			_vendor.SuppressClearInGetMulti = False

			_alreadyFetchedVendor = True
		End If
		Return _vendor
	End Function

	''' <summary> Sets the collection parameters for the collection for 'Vendor'. These settings will be taken into account
	''' when the property Vendor is requested or GetMultiVendor is called.
	''' </summary>
	Public Overridable Sub SetCollectionParametersVendor(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
		' These settings take effect only on the next fetch of this collection.
		_vendor.SortClauses=sortClauses
		_vendor.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub
#End Region

	''' <summary> Retrieves in a collection all Account entities related to this entity
	''' </summary>
	Public Function GetMultiAccountCollectionViaReceiptVoucher(ByVal forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		' This passes the factory the collection already has, so this overload leaves the factory
		' unchanged.
		Return GetMultiAccountCollectionViaReceiptVoucher(forceFetch, _accountCollectionViaReceiptVoucher.EntityFactoryToUse)
	End Function


#End Region


End Class
End Namespace
