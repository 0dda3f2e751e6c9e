' Tracks, for a currency entity, the state of its related-entity collections. A read-only property
' returns each relation's collection from its GetMulti method. An AlreadyFetched flag records
' whether that collection holds loaded entities, and an AlwaysFetch flag is stored for the rest of
' the class to read. Each relation has its own collection field and its own pair of Boolean
' fields, so relations that yield the same entity type, such as the eight BankAccount ones, never
' share state. The only side effect of any setter here is that switching an AlreadyFetched flag
' from True to False empties the matching collection. All flag properties are marked
' Browsable(false) so design-time property grids do not show them.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses


	'''<summary>
	''' Entity base class which represents the base class for the entity 'Currency'. </summary>
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Reads and writes the loaded marker for the Purchase collection. Browsable(false) keeps
		''' it out of design-time property grids, as it does for every flag property in this class
		''' part.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedPurchase() as Boolean
		Get
			return _alreadyFetchedPurchase
		End Get
		Set(value As Boolean)
			' Clears only on a True-to-False change while the collection exists. If the flag is
			' True and False is written, the collection is emptied. Writing True, or writing False
			' over False, leaves it untouched. A Nothing field is skipped, so no null dereference
			' occurs.
			if _alreadyFetchedPurchase AndAlso Not value AndAlso (_purchase IsNot Nothing) then
				' CType to CollectionCore(Of PurchaseEntity) reaches Clear on the LLBLGen base
				' collection type. It raises InvalidCastException if the field holds an object of
				' any other type.
				CType(_purchase, CollectionCore(Of PurchaseEntity)).Clear()
			End If
			' The assignment comes after the check for a reason: the condition must read the old
			' flag. If this line ran first, the test would always see False and never clear.
			_alreadyFetchedPurchase = value
		End Set		
		End Property


		''' <summary>
		''' Same contract as the Purchase flag, applied to the PurchaseCost collection. Resetting it
		''' to False discards the entities currently held there.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedPurchaseCost() as Boolean
		Get
			return _alreadyFetchedPurchaseCost
		End Get
		Set(value As Boolean)
			' Worked case: the flag is True, the collection holds 3 PurchaseCost entities, and
			' False is written. The collection drops to 0 items, and then the flag becomes False.
			if _alreadyFetchedPurchaseCost AndAlso Not value AndAlso (_purchaseCost IsNot Nothing) then
				CType(_purchaseCost, CollectionCore(Of PurchaseCostEntity)).Clear()
			End If
			_alreadyFetchedPurchaseCost = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'PurchaseCostEntity'.<br/><br/>PurchaseCostEntity is of type 1:n, so an ICollection(Of PurchaseCostEntity) instance is returned.</summary>
		Public overridable ReadOnly property PurchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Get
			' Hands the whole job to GetMultiPurchaseCost, always passing the literal False. Any
			' fetching or caching behaviour lives in that method, not in this getter.
			return GetMultiPurchaseCost(False)
		End Get
		End Property


		''' <summary>
		''' Plain Boolean storage with no side effect. Writing it neither loads nor clears anything
		''' here; its effect depends on code elsewhere in the class that reads
		''' _alwaysFetchPurchaseCost.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchPurchaseCost As boolean
		Get
			return _alwaysFetchPurchaseCost
		End Get
		Set(value As Boolean)
			_alwaysFetchPurchaseCost = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for the PurchaseOrder relation, backed by _alreadyFetchedPurchaseOrder and
		''' independent of every other relation's flag.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedPurchaseOrder() as Boolean
		Get
			return _alreadyFetchedPurchaseOrder
		End Get
		Set(value As Boolean)
			' All three conditions must hold, because AndAlso short-circuits: old flag True, new
			' value False, and a non-Nothing collection. With the flag already False, the cast and
			' Clear are never reached.
			if _alreadyFetchedPurchaseOrder AndAlso Not value AndAlso (_purchaseOrder IsNot Nothing) then
				CType(_purchaseOrder, CollectionCore(Of PurchaseOrderEntity)).Clear()
			End If
			' Stored unconditionally, so writing True just marks the collection as loaded without
			' touching its contents.
			_alreadyFetchedPurchaseOrder = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'PurchaseOrderEntity'.<br/><br/>PurchaseOrderEntity is of type 1:n, so an ICollection(Of PurchaseOrderEntity) instance is returned.</summary>
		Public overridable ReadOnly property PurchaseOrder As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Get
			' Returns whatever GetMultiPurchaseOrder(False) yields. The declared type is
			' PurchaseOrderCollection, so callers get the concrete collection class rather than a
			' bare interface.
			return GetMultiPurchaseOrder(False)
		End Get
		End Property


		''' <summary>
		''' Holds the PurchaseOrder always-fetch choice. The setter assigns the value directly, with
		''' no validation and no change notification.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchPurchaseOrder As boolean
		Get
			return _alwaysFetchPurchaseOrder
		End Get
		Set(value As Boolean)
			_alwaysFetchPurchaseOrder = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for the PurchaseReturn relation. Clearing the related entities is tied to
		''' turning this flag off.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedPurchaseReturn() as Boolean
		Get
			return _alreadyFetchedPurchaseReturn
		End Get
		Set(value As Boolean)
			' The True-to-False guard protects PurchaseReturn entities from being cleared when a
			' caller merely repeats False. It also avoids touching a collection that was never
			' created.
			if _alreadyFetchedPurchaseReturn AndAlso Not value AndAlso (_purchaseReturn IsNot Nothing) then
				CType(_purchaseReturn, CollectionCore(Of PurchaseReturnEntity)).Clear()
			End If
			' Runs after any clearing, so after a reset the flag is False and the collection is
			' empty.
			_alreadyFetchedPurchaseReturn = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'PurchaseReturnEntity'.<br/><br/>PurchaseReturnEntity is of type 1:n, so an ICollection(Of PurchaseReturnEntity) instance is returned.</summary>
		Public overridable ReadOnly property PurchaseReturn As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Get
			' Delegates to GetMultiPurchaseReturn with False, the same fixed argument every
			' collection getter in this class part uses.
			return GetMultiPurchaseReturn(False)
		End Get
		End Property


		''' <summary>
		''' Simple backing-field wrapper for the PurchaseReturn always-fetch setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchPurchaseReturn As boolean
		Get
			return _alwaysFetchPurchaseReturn
		End Get
		Set(value As Boolean)
			_alwaysFetchPurchaseReturn = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for the ReceiptVoucher relation, kept in _alreadyFetchedReceiptVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedReceiptVoucher
		End Get
		Set(value As Boolean)
			' Writing False to a True flag when _receiptVoucher is Nothing just flips the flag;
			' there is nothing to clear.
			if _alreadyFetchedReceiptVoucher AndAlso Not value AndAlso (_receiptVoucher IsNot Nothing) then
				' Clears through the CollectionCore(Of ReceiptVoucherEntity) view of the field.
				' The collection object itself is kept, and only its items are removed.
				CType(_receiptVoucher, CollectionCore(Of ReceiptVoucherEntity)).Clear()
			End If
			_alreadyFetchedReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'ReceiptVoucherEntity'.<br/><br/>ReceiptVoucherEntity is of type 1:n, so an ICollection(Of ReceiptVoucherEntity) instance is returned.</summary>
		Public overridable ReadOnly property ReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		Get
			' Read-only; the collection comes from GetMultiReceiptVoucher(False) on every access,
			' so the result is decided by that method each time.
			return GetMultiReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the ReceiptVoucher always-fetch choice with no side effects.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchReceiptVoucher As boolean
		Get
			return _alwaysFetchReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for the ServicePurchase relation.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedServicePurchase() as Boolean
		Get
			return _alreadyFetchedServicePurchase
		End Get
		Set(value As Boolean)
			' Example: the flag is True and the collection holds 5 ServicePurchase entities.
			' Writing True keeps all 5, and writing False empties them before the flag is updated.
			if _alreadyFetchedServicePurchase AndAlso Not value AndAlso (_servicePurchase IsNot Nothing) then
				CType(_servicePurchase, CollectionCore(Of ServicePurchaseEntity)).Clear()
			End If
			' Last step of the setter, so the flag never reads False while the old entities are
			' still present after a True-to-False write.
			_alreadyFetchedServicePurchase = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'ServicePurchaseEntity'.<br/><br/>ServicePurchaseEntity is of type 1:n, so an ICollection(Of ServicePurchaseEntity) instance is returned.</summary>
		Public overridable ReadOnly property ServicePurchase As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Get
			' Returns GetMultiServicePurchase(False) typed as ServicePurchaseCollection.
			return GetMultiServicePurchase(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the ServicePurchase always-fetch setting; nothing happens on
		''' write.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchServicePurchase As boolean
		Get
			return _alwaysFetchServicePurchase
		End Get
		Set(value As Boolean)
			_alwaysFetchServicePurchase = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for the Vendor relation, a separate flag from AccountCollectionViaVendor's
		''' even though both relate to vendors.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedVendor() as Boolean
		Get
			return _alreadyFetchedVendor
		End Get
		Set(value As Boolean)
			' Clearing _vendor here does not affect _accountCollectionViaVendor, because each has
			' its own field and its own flag.
			if _alreadyFetchedVendor AndAlso Not value AndAlso (_vendor IsNot Nothing) then
				CType(_vendor, CollectionCore(Of VendorEntity)).Clear()
			End If
			_alreadyFetchedVendor = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'VendorEntity'.<br/><br/>VendorEntity is of type 1:n, so an ICollection(Of VendorEntity) instance is returned.</summary>
		Public overridable ReadOnly property Vendor As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Get
			' Delegates to GetMultiVendor(False) and returns its VendorCollection unchanged.
			return GetMultiVendor(False)
		End Get
		End Property


		''' <summary>
		''' Holds the Vendor always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchVendor As boolean
		Get
			return _alwaysFetchVendor
		End Get
		Set(value As Boolean)
			_alwaysFetchVendor = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for accounts reached through ReceiptVoucher. It is one of three Account
		''' collections, each with an independent flag.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountCollectionViaReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedAccountCollectionViaReceiptVoucher
		End Get
		Set(value As Boolean)
			' Only _accountCollectionViaReceiptVoucher is emptied. The PaymentVoucher and Vendor
			' account collections keep their entities even though they hold the same AccountEntity
			' type.
			if _alreadyFetchedAccountCollectionViaReceiptVoucher AndAlso Not value AndAlso (_accountCollectionViaReceiptVoucher IsNot Nothing) then
				' The cast uses AccountEntity as the element type, matching the AccountCollection
				' type returned by the property below.
				CType(_accountCollectionViaReceiptVoucher, CollectionCore(Of AccountEntity)).Clear()
			End If
			_alreadyFetchedAccountCollectionViaReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountEntity'.<br/><br/>AccountEntity is of type 1:n, so an ICollection(Of AccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountCollectionViaReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Get
			' Returns GetMultiAccountCollectionViaReceiptVoucher(False) as an AccountCollection.
			return GetMultiAccountCollectionViaReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the always-fetch choice for the ReceiptVoucher account path.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountCollectionViaReceiptVoucher As boolean
		Get
			return _alwaysFetchAccountCollectionViaReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountCollectionViaReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for accounts reached through PaymentVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountCollectionViaPaymentVoucher() as Boolean
		Get
			return _alreadyFetchedAccountCollectionViaPaymentVoucher
		End Get
		Set(value As Boolean)
			' Same True-to-False, non-Nothing rule. Resetting this flag leaves the ReceiptVoucher
			' account collection untouched.
			if _alreadyFetchedAccountCollectionViaPaymentVoucher AndAlso Not value AndAlso (_accountCollectionViaPaymentVoucher IsNot Nothing) then
				CType(_accountCollectionViaPaymentVoucher, CollectionCore(Of AccountEntity)).Clear()
			End If
			_alreadyFetchedAccountCollectionViaPaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountEntity'.<br/><br/>AccountEntity is of type 1:n, so an ICollection(Of AccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountCollectionViaPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Get
			' Delegates to GetMultiAccountCollectionViaPaymentVoucher with the fixed False
			' argument.
			return GetMultiAccountCollectionViaPaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the PaymentVoucher account always-fetch setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountCollectionViaPaymentVoucher As boolean
		Get
			return _alwaysFetchAccountCollectionViaPaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountCollectionViaPaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for accounts reached through Vendor.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountCollectionViaVendor() as Boolean
		Get
			return _alreadyFetchedAccountCollectionViaVendor
		End Get
		Set(value As Boolean)
			' Clears the Vendor-path account collection only when its flag actually drops from
			' True to False and the collection exists.
			if _alreadyFetchedAccountCollectionViaVendor AndAlso Not value AndAlso (_accountCollectionViaVendor IsNot Nothing) then
				CType(_accountCollectionViaVendor, CollectionCore(Of AccountEntity)).Clear()
			End If
			_alreadyFetchedAccountCollectionViaVendor = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountEntity'.<br/><br/>AccountEntity is of type 1:n, so an ICollection(Of AccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountCollectionViaVendor As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Get
			' Returns GetMultiAccountCollectionViaVendor(False).
			return GetMultiAccountCollectionViaVendor(False)
		End Get
		End Property


		''' <summary>
		''' Stores the Vendor-path account always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountCollectionViaVendor As boolean
		Get
			return _alwaysFetchAccountCollectionViaVendor
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountCollectionViaVendor = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for cheques reached through CustomerPaymentVoucher. It is the first of
		''' four AccountCheque collections, each cleared independently.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher() as Boolean
		Get
			return _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher
		End Get
		Set(value As Boolean)
			' Example: the flag is True and 2 cheques are held. Writing False empties the
			' collection to 0 items; writing False again finds the flag already False and does
			' nothing.
			if _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_accountChequeCollectionViaCustomerPaymentVoucher IsNot Nothing) then
				CType(_accountChequeCollectionViaCustomerPaymentVoucher, CollectionCore(Of AccountChequeEntity)).Clear()
			End If
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountChequeEntity'.<br/><br/>AccountChequeEntity is of type 1:n, so an ICollection(Of AccountChequeEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountChequeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Get
			' Returns GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False) as an
			' AccountChequeCollection.
			return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the CustomerPaymentVoucher cheque always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher As boolean
		Get
			return _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for cheques reached through EmployeeSalaryDetail.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() as Boolean
		Get
			return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
		End Get
		Set(value As Boolean)
			' Only this path's cheques are cleared; the other three AccountCheque collections keep
			' their items.
			if _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (_accountChequeCollectionViaEmployeeSalaryDetail IsNot Nothing) then
				CType(_accountChequeCollectionViaEmployeeSalaryDetail, CollectionCore(Of AccountChequeEntity)).Clear()
			End If
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountChequeEntity'.<br/><br/>AccountChequeEntity is of type 1:n, so an ICollection(Of AccountChequeEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountChequeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Get
			' Delegates to GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False).
			return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper with no side effect.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail As boolean
		Get
			return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for cheques reached through MiscellaneousPayment.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaMiscellaneousPayment() as Boolean
		Get
			return _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment
		End Get
		Set(value As Boolean)
			' The Nothing test matters: before the collection is created, a reset to False just
			' changes the flag instead of failing on the cast.
			if _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (_accountChequeCollectionViaMiscellaneousPayment IsNot Nothing) then
				CType(_accountChequeCollectionViaMiscellaneousPayment, CollectionCore(Of AccountChequeEntity)).Clear()
			End If
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountChequeEntity'.<br/><br/>AccountChequeEntity is of type 1:n, so an ICollection(Of AccountChequeEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountChequeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Get
			' Returns GetMultiAccountChequeCollectionViaMiscellaneousPayment(False).
			return GetMultiAccountChequeCollectionViaMiscellaneousPayment(False)
		End Get
		End Property


		''' <summary>
		''' Stores the MiscellaneousPayment cheque always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountChequeCollectionViaMiscellaneousPayment As boolean
		Get
			return _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for cheques reached through EmployeePaymentVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() as Boolean
		Get
			return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
		End Get
		Set(value As Boolean)
			' Clears this path's cheque collection on a True-to-False write when it exists.
			if _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (_accountChequeCollectionViaEmployeePaymentVoucher IsNot Nothing) then
				CType(_accountChequeCollectionViaEmployeePaymentVoucher, CollectionCore(Of AccountChequeEntity)).Clear()
			End If
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'AccountChequeEntity'.<br/><br/>AccountChequeEntity is of type 1:n, so an ICollection(Of AccountChequeEntity) instance is returned.</summary>
		Public overridable ReadOnly property AccountChequeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Get
			' Delegates to GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False).
			return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the EmployeePaymentVoucher cheque setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher As boolean
		Get
			return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for banks reached through MiscellaneousRevenue. It is one of five Bank
		''' collections, each with its own field and flags.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankCollectionViaMiscellaneousRevenue() as Boolean
		Get
			return _alreadyFetchedBankCollectionViaMiscellaneousRevenue
		End Get
		Set(value As Boolean)
			' Resetting this flag empties only the MiscellaneousRevenue bank list; the four other
			' BankEntity collections are unaffected.
			if _alreadyFetchedBankCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (_bankCollectionViaMiscellaneousRevenue IsNot Nothing) then
				CType(_bankCollectionViaMiscellaneousRevenue, CollectionCore(Of BankEntity)).Clear()
			End If
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankEntity'.<br/><br/>BankEntity is of type 1:n, so an ICollection(Of BankEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			' Returns GetMultiBankCollectionViaMiscellaneousRevenue(False) as a BankCollection.
			return GetMultiBankCollectionViaMiscellaneousRevenue(False)
		End Get
		End Property


		''' <summary>
		''' Stores the MiscellaneousRevenue bank always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankCollectionViaMiscellaneousRevenue As boolean
		Get
			return _alwaysFetchBankCollectionViaMiscellaneousRevenue
		End Get
		Set(value As Boolean)
			_alwaysFetchBankCollectionViaMiscellaneousRevenue = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for banks reached through CustomerReceiptVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankCollectionViaCustomerReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedBankCollectionViaCustomerReceiptVoucher
		End Get
		Set(value As Boolean)
			' Example: the flag is True and 4 banks are held. Writing False clears all 4 and then
			' stores False; writing True instead keeps the 4 and stores True.
			if _alreadyFetchedBankCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_bankCollectionViaCustomerReceiptVoucher IsNot Nothing) then
				CType(_bankCollectionViaCustomerReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
			End If
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankEntity'.<br/><br/>BankEntity is of type 1:n, so an ICollection(Of BankEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			' Delegates to GetMultiBankCollectionViaCustomerReceiptVoucher(False).
			return GetMultiBankCollectionViaCustomerReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper with no side effect.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankCollectionViaCustomerReceiptVoucher As boolean
		Get
			return _alwaysFetchBankCollectionViaCustomerReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for banks reached through ReceiptVoucher. It is separate from the
		''' CustomerReceiptVoucher and EmployeeReceiptVoucher bank flags.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankCollectionViaReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedBankCollectionViaReceiptVoucher
		End Get
		Set(value As Boolean)
			' Same guard: old flag True, new value False, and a collection present.
			if _alreadyFetchedBankCollectionViaReceiptVoucher AndAlso Not value AndAlso (_bankCollectionViaReceiptVoucher IsNot Nothing) then
				CType(_bankCollectionViaReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
			End If
			_alreadyFetchedBankCollectionViaReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankEntity'.<br/><br/>BankEntity is of type 1:n, so an ICollection(Of BankEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankCollectionViaReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			' Returns GetMultiBankCollectionViaReceiptVoucher(False).
			return GetMultiBankCollectionViaReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the ReceiptVoucher bank always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankCollectionViaReceiptVoucher As boolean
		Get
			return _alwaysFetchBankCollectionViaReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankCollectionViaReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for banks reached through EmployeeReceiptVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
		End Get
		Set(value As Boolean)
			' Clears this bank collection only on a True-to-False change with a non-Nothing field.
			if _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_bankCollectionViaEmployeeReceiptVoucher IsNot Nothing) then
				CType(_bankCollectionViaEmployeeReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
			End If
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankEntity'.<br/><br/>BankEntity is of type 1:n, so an ICollection(Of BankEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			' Delegates to GetMultiBankCollectionViaEmployeeReceiptVoucher(False).
			return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the EmployeeReceiptVoucher bank setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher As boolean
		Get
			return _alwaysFetchBankCollectionViaEmployeeReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for banks reached through PaymentVoucher, the last of the five Bank paths.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankCollectionViaPaymentVoucher() as Boolean
		Get
			return _alreadyFetchedBankCollectionViaPaymentVoucher
		End Get
		Set(value As Boolean)
			' Resetting empties this collection while leaving the other bank paths intact.
			if _alreadyFetchedBankCollectionViaPaymentVoucher AndAlso Not value AndAlso (_bankCollectionViaPaymentVoucher IsNot Nothing) then
				CType(_bankCollectionViaPaymentVoucher, CollectionCore(Of BankEntity)).Clear()
			End If
			_alreadyFetchedBankCollectionViaPaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankEntity'.<br/><br/>BankEntity is of type 1:n, so an ICollection(Of BankEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankCollectionViaPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			' Returns GetMultiBankCollectionViaPaymentVoucher(False).
			return GetMultiBankCollectionViaPaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the PaymentVoucher bank always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankCollectionViaPaymentVoucher As boolean
		Get
			return _alwaysFetchBankCollectionViaPaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankCollectionViaPaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through EmployeeReceiptVoucher. It is the first
		''' of eight BankAccount collections, each with independent flags.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
		End Get
		Set(value As Boolean)
			' Only _bankAccountCollectionViaEmployeeReceiptVoucher is cleared; the seven other
			' BankAccountEntity collections keep their items.
			if _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaEmployeeReceiptVoucher IsNot Nothing) then
				CType(_bankAccountCollectionViaEmployeeReceiptVoucher, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Returns GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False) as a
			' BankAccountCollection.
			return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Stores the EmployeeReceiptVoucher bank-account always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through EmployeePaymentVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
		End Get
		Set(value As Boolean)
			' Clears this path's bank accounts only when the flag actually changes from True to
			' False and the collection exists.
			if _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaEmployeePaymentVoucher IsNot Nothing) then
				CType(_bankAccountCollectionViaEmployeePaymentVoucher, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Delegates to GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False).
			return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper with no side effect.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through EmployeeSalaryDetail.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
		End Get
		Set(value As Boolean)
			' Example: the flag is False and the collection holds 6 items. Writing False keeps all
			' 6, because the old flag must be True for Clear to run.
			if _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (_bankAccountCollectionViaEmployeeSalaryDetail IsNot Nothing) then
				CType(_bankAccountCollectionViaEmployeeSalaryDetail, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Returns GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False).
			return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
		End Get
		End Property


		''' <summary>
		''' Stores the EmployeeSalaryDetail bank-account always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through CustomerReceiptVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(value As Boolean)
			' Same True-to-False, non-Nothing guard as every other AlreadyFetched setter in this
			' class part.
			if _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaCustomerReceiptVoucher IsNot Nothing) then
				CType(_bankAccountCollectionViaCustomerReceiptVoucher, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Delegates to GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False).
			return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the CustomerReceiptVoucher bank-account setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaCustomerReceiptVoucher As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through BankDeposit. It is distinct from the
		''' BankDepositCash path below.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaBankDeposit() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaBankDeposit
		End Get
		Set(value As Boolean)
			' Clearing here leaves the BankDepositCash bank-account collection untouched, even
			' though both hold BankAccountEntity items.
			if _alreadyFetchedBankAccountCollectionViaBankDeposit AndAlso Not value AndAlso (_bankAccountCollectionViaBankDeposit IsNot Nothing) then
				CType(_bankAccountCollectionViaBankDeposit, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaBankDeposit = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaBankDeposit As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Returns GetMultiBankAccountCollectionViaBankDeposit(False).
			return GetMultiBankAccountCollectionViaBankDeposit(False)
		End Get
		End Property


		''' <summary>
		''' Stores the BankDeposit bank-account always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaBankDeposit As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaBankDeposit
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaBankDeposit = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through MiscellaneousRevenue.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousRevenue() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue
		End Get
		Set(value As Boolean)
			' Empties this collection on a True-to-False write. The MiscellaneousRevenue bank
			' collection above has its own flag and is not cleared.
			if _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (_bankAccountCollectionViaMiscellaneousRevenue IsNot Nothing) then
				CType(_bankAccountCollectionViaMiscellaneousRevenue, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Delegates to GetMultiBankAccountCollectionViaMiscellaneousRevenue(False).
			return GetMultiBankAccountCollectionViaMiscellaneousRevenue(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper with no side effect.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousRevenue As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through BankDepositCash.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaBankDepositCash() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaBankDepositCash
		End Get
		Set(value As Boolean)
			' Clears only this path's collection, and only when it exists and its flag drops from
			' True to False.
			if _alreadyFetchedBankAccountCollectionViaBankDepositCash AndAlso Not value AndAlso (_bankAccountCollectionViaBankDepositCash IsNot Nothing) then
				CType(_bankAccountCollectionViaBankDepositCash, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaBankDepositCash = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaBankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Returns GetMultiBankAccountCollectionViaBankDepositCash(False).
			return GetMultiBankAccountCollectionViaBankDepositCash(False)
		End Get
		End Property


		''' <summary>
		''' Stores the BankDepositCash bank-account always-fetch choice.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaBankDepositCash As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaBankDepositCash
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaBankDepositCash = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through CustomerPaymentVoucher.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(value As Boolean)
			' Same guard. The InvalidCastException risk from CType applies only when clearing
			' actually runs.
			if _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaCustomerPaymentVoucher IsNot Nothing) then
				CType(_bankAccountCollectionViaCustomerPaymentVoucher, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Delegates to GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False).
			return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False)
		End Get
		End Property


		''' <summary>
		''' Backing-field wrapper for the CustomerPaymentVoucher bank-account setting.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaCustomerPaymentVoucher As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = value
		End Set
		End Property

	
		''' <summary>
		''' Loaded marker for bank accounts reached through MiscellaneousPayment, the last relation
		''' flag in this class part.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousPayment() as Boolean
		Get
			return _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment
		End Get
		Set(value As Boolean)
			' Clears this path's bank accounts on a True-to-False write when the collection
			' exists.
			if _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (_bankAccountCollectionViaMiscellaneousPayment IsNot Nothing) then
				CType(_bankAccountCollectionViaMiscellaneousPayment, CollectionCore(Of BankAccountEntity)).Clear()
			End If
			' Stored after any clearing, matching the order used by every AlreadyFetched setter
			' here.
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = value
		End Set		
		End Property


		''' <summary>Gets the related entities of type 'BankAccountEntity'.<br/><br/>BankAccountEntity is of type 1:n, so an ICollection(Of BankAccountEntity) instance is returned.</summary>
		Public overridable ReadOnly property BankAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			' Returns GetMultiBankAccountCollectionViaMiscellaneousPayment(False).
			return GetMultiBankAccountCollectionViaMiscellaneousPayment(False)
		End Get
		End Property


		''' <summary>
		''' Stores the MiscellaneousPayment bank-account always-fetch choice; nothing else changes
		''' on write.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousPayment As boolean
		Get
			return _alwaysFetchBankAccountCollectionViaMiscellaneousPayment
		End Get
		Set(value As Boolean)
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = value
		End Set
		End Property


	End Class

End Namespace
