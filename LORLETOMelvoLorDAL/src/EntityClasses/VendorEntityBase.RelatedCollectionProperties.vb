' Exposes the vendor entity's related collections as read-only properties, each of which calls its
' own GetMulti method with the argument False. Each relation also has two Boolean flags,
' AlwaysFetch and AlreadyFetched, kept in backing fields that this class shares with any code
' reading them. The AlwaysFetch setters only store the value. The AlreadyFetched setters also
' empty the cached collection when the flag goes from True to False, so resetting the flag
' discards what was held. Option Strict Off lets the file compile with late binding and implicit
' narrowing conversions.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region 

#Region "Standard Constructors"
#End Region

#Region "Class Property Declarations"
		''' <summary>
		''' Browsable(False) from System.ComponentModel hides this flag from designer property grids
		''' and other TypeDescriptor property lists. Code can still read and set it.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
		Get
			Return _alwaysFetchAsset
		End Get
		Set
			' Stores the flag and nothing else. No loading or clearing happens at set time, so a
			' change matters only to code that later reads _alwaysFetchAsset.
			_alwaysFetchAsset = value
		End Set
		End Property
		''' <summary>
		''' The getter reports the stored flag and does not inspect _asset. Setting it to True never
		''' fills the collection, so True can sit beside an empty collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set(ByVal value As Boolean)
				' Clears only on a True-to-False change when a collection exists. For example,
				' with the flag True and 3 entities in _asset, assigning False calls Clear() and
				' leaves 0. Assigning False when the flag is already False skips the clear.
				' Assigning True never clears. A Nothing field is not touched, so Clear() is never
				' called on Nothing.
				If _alreadyFetchedAsset AndAlso Not value AndAlso (_asset IsNot Nothing) Then
					_asset.Clear()
				End If
				' Written after the test because the test reads the old flag. If this assignment
				' came first, _alreadyFetchedAsset would already be False and the clear on reset
				' would never run.
				_alreadyFetchedAsset = value
			End Set
		End Property
		''' <summary>
		''' Overridable, so a derived entity can change how the collection is produced. The getter
		''' fixes the argument to GetMultiAssetPurchase at False and keeps no copy of its own.
		''' </summary>
		Public Overridable ReadOnly Property AssetPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		Get
			Return GetMultiAssetPurchase(False)
		End Get
		End Property
		''' <summary>
		''' Hidden from designers like the other flags. The value lives in
		''' _alwaysFetchAssetPurchase, and this property neither validates nor resets it.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetPurchase() As Boolean
		Get
			Return _alwaysFetchAssetPurchase
		End Get
		Set
			_alwaysFetchAssetPurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetPurchase() As Boolean
			Get
				Return _alreadyFetchedAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				' Clear() empties the existing collection in place and the field keeps the same
				' instance. A caller holding the reference returned earlier by AssetPurchase
				' therefore sees that collection become empty too.
				If _alreadyFetchedAssetPurchase AndAlso Not value AndAlso (_assetPurchase IsNot Nothing) Then
					_assetPurchase.Clear()
				End If
				_alreadyFetchedAssetPurchase = value
			End Set
		End Property
		''' <summary>
		''' Every read calls GetMultiPurchase(False). The property holds nothing itself, so whether
		''' a read returns cached entities or new ones is decided inside that method, not here.
		''' </summary>
		Public Overridable ReadOnly Property Purchase() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Get
			Return GetMultiPurchase(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPurchase() As Boolean
		Get
			Return _alwaysFetchPurchase
		End Get
		Set
			' A plain store. Unlike the AlreadyFetched setter, this one has no side effect on
			' _purchase when the value changes.
			_alwaysFetchPurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchase() As Boolean
			Get
				Return _alreadyFetchedPurchase
			End Get
			Set(ByVal value As Boolean)
				' Example: after a load, the flag is True and _purchase holds 4 purchases.
				' Assigning False empties it to 0 and stores False. Assigning False again finds
				' the flag already False and does nothing.
				If _alreadyFetchedPurchase AndAlso Not value AndAlso (_purchase IsNot Nothing) Then
					_purchase.Clear()
				End If
				_alreadyFetchedPurchase = value
			End Set
		End Property
		''' <summary>
		''' ReadOnly with no setter, so callers cannot swap the PurchaseCostCollection through this
		''' property. They can only work with the instance GetMultiPurchaseCost returns.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseCost() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Get
			Return GetMultiPurchaseCost(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCost() As Boolean
		Get
			Return _alwaysFetchPurchaseCost
		End Get
		Set
			_alwaysFetchPurchaseCost = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCost() As Boolean
			Get
				Return _alreadyFetchedPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				' Assigning True only records the flag and never fills _purchaseCost. Only the
				' True-to-False change touches the collection.
				If _alreadyFetchedPurchaseCost AndAlso Not value AndAlso (_purchaseCost IsNot Nothing) Then
					_purchaseCost.Clear()
				End If
				_alreadyFetchedPurchaseCost = value
			End Set
		End Property
		''' <summary>
		''' Reads never touch _alwaysFetchPurchaseOrder or _alreadyFetchedPurchaseOrder directly.
		''' Any part those flags play in a read happens inside GetMultiPurchaseOrder.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseOrder() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Get
			Return GetMultiPurchaseOrder(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrder() As Boolean
		Get
			Return _alwaysFetchPurchaseOrder
		End Get
		Set
			_alwaysFetchPurchaseOrder = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrder() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				' AndAlso short-circuits from left to right. When the flag is already False,
				' neither value nor the field is evaluated. The last test keeps Clear() from
				' running on a Nothing field.
				If _alreadyFetchedPurchaseOrder AndAlso Not value AndAlso (_purchaseOrder IsNot Nothing) Then
					_purchaseOrder.Clear()
				End If
				_alreadyFetchedPurchaseOrder = value
			End Set
		End Property
		''' <summary>
		''' Returns a PurchaseReturnCollection through GetMultiPurchaseReturn. The fixed False
		''' argument means every read of this property passes the same value.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseReturn() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Get
			Return GetMultiPurchaseReturn(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturn() As Boolean
		Get
			Return _alwaysFetchPurchaseReturn
		End Get
		Set
			_alwaysFetchPurchaseReturn = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturn() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				' Example: with the flag True and 5 returns held, assigning False clears them to 0
				' and then stores False. A later assignment of True stores True but leaves the
				' collection empty.
				If _alreadyFetchedPurchaseReturn AndAlso Not value AndAlso (_purchaseReturn IsNot Nothing) Then
					_purchaseReturn.Clear()
				End If
				_alreadyFetchedPurchaseReturn = value
			End Set
		End Property
		''' <summary>
		''' Like its siblings, this getter returns whatever GetMultiRequestForProposal(False) yields
		''' for this instance.
		''' </summary>
		Public Overridable ReadOnly Property RequestForProposal() As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
		Get
			Return GetMultiRequestForProposal(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchRequestForProposal() As Boolean
		Get
			Return _alwaysFetchRequestForProposal
		End Get
		Set
			_alwaysFetchRequestForProposal = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedRequestForProposal() As Boolean
			Get
				Return _alreadyFetchedRequestForProposal
			End Get
			Set(ByVal value As Boolean)
				' Assigning True while the flag is already True stores True again and leaves
				' _requestForProposal unchanged, since the clear needs value to be False.
				If _alreadyFetchedRequestForProposal AndAlso Not value AndAlso (_requestForProposal IsNot Nothing) Then
					_requestForProposal.Clear()
				End If
				_alreadyFetchedRequestForProposal = value
			End Set
		End Property
		''' <summary>
		''' Returns the ServicePurchaseCollection from GetMultiServicePurchase(False). Its cache and
		''' flags are separate from those of the Purchase relation.
		''' </summary>
		Public Overridable ReadOnly Property ServicePurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Get
			Return GetMultiServicePurchase(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchServicePurchase() As Boolean
		Get
			Return _alwaysFetchServicePurchase
		End Get
		Set
			_alwaysFetchServicePurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedServicePurchase() As Boolean
			Get
				Return _alreadyFetchedServicePurchase
			End Get
			Set(ByVal value As Boolean)
				' The same reset rule as the other relations. Only a change from True to False,
				' with a collection present, empties _servicePurchase.
				If _alreadyFetchedServicePurchase AndAlso Not value AndAlso (_servicePurchase IsNot Nothing) Then
					_servicePurchase.Clear()
				End If
				_alreadyFetchedServicePurchase = value
			End Set
		End Property
		''' <summary>
		''' Returns the VendorCreditMemoCollection from GetMultiVendorCreditMemo(False). The flags
		''' below govern only _vendorCreditMemo.
		''' </summary>
		Public Overridable ReadOnly Property VendorCreditMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
		Get
			Return GetMultiVendorCreditMemo(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCreditMemo() As Boolean
		Get
			Return _alwaysFetchVendorCreditMemo
		End Get
		Set
			_alwaysFetchVendorCreditMemo = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCreditMemo() As Boolean
			Get
				Return _alreadyFetchedVendorCreditMemo
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag clears the credit memos but leaves
				' _creditMemoPurposeCollectionViaVendorCreditMemo untouched, because that
				' collection has its own flag and field.
				If _alreadyFetchedVendorCreditMemo AndAlso Not value AndAlso (_vendorCreditMemo IsNot Nothing) Then
					_vendorCreditMemo.Clear()
				End If
				_alreadyFetchedVendorCreditMemo = value
			End Set
		End Property
		''' <summary>
		''' Returns the VendorDebitMemoCollection from GetMultiVendorDebitMemo(False).
		''' </summary>
		Public Overridable ReadOnly Property VendorDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
		Get
			Return GetMultiVendorDebitMemo(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendorDebitMemo() As Boolean
		Get
			Return _alwaysFetchVendorDebitMemo
		End Get
		Set
			_alwaysFetchVendorDebitMemo = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorDebitMemo() As Boolean
			Get
				Return _alreadyFetchedVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				' Clears _vendorDebitMemo only when the flag was True and the new value is False.
				' Other debit-memo-related collections keep their contents.
				If _alreadyFetchedVendorDebitMemo AndAlso Not value AndAlso (_vendorDebitMemo IsNot Nothing) Then
					_vendorDebitMemo.Clear()
				End If
				_alreadyFetchedVendorDebitMemo = value
			End Set
		End Property
		''' <summary>
		''' Returns the VendorPaymentVoucherCollection from GetMultiVendorPaymentVoucher(False).
		''' </summary>
		Public Overridable ReadOnly Property VendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
		Get
			Return GetMultiVendorPaymentVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchVendorPaymentVoucher
		End Get
		Set
			_alwaysFetchVendorPaymentVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag clears only _vendorPaymentVoucher. The cheque, bank, bank
				' account and cash account collections reached through payment vouchers keep their
				' own contents and flags.
				If _alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso (_vendorPaymentVoucher IsNot Nothing) Then
					_vendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorPaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Returns the VendorReceiptVoucherCollection from GetMultiVendorReceiptVoucher(False).
		''' </summary>
		Public Overridable ReadOnly Property VendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
		Get
			Return GetMultiVendorReceiptVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendorReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchVendorReceiptVoucher
		End Get
		Set
			_alwaysFetchVendorReceiptVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' The same True-to-False rule as the payment voucher pair. The receipt voucher and
				' payment voucher caches are reset independently.
				If _alreadyFetchedVendorReceiptVoucher AndAlso Not value AndAlso (_vendorReceiptVoucher IsNot Nothing) Then
					_vendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedVendorReceiptVoucher = value
			End Set
		End Property
		''' <summary>
		''' Returns an AccountChequeCollection through its own getter and fields, apart from the
		''' VendorPaymentVoucher collection. Resetting either relation's AlreadyFetched flag does
		''' not clear the other's collection.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Get
			Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher
		End Get
		Set
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Example: with the flag True and 2 cheques held, assigning False leaves 0
				' cheques. _vendorPaymentVoucher keeps whatever it held.
				If _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_accountChequeCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_accountChequeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Separate from the Asset flags. Resetting AlreadyFetchedAsset leaves
		''' _assetStatusCollectionViaAsset as it was, and this property's flag does not affect
		''' _asset.
		''' </summary>
		Public Overridable ReadOnly Property AssetStatusCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection
		Get
			Return GetMultiAssetStatusCollectionViaAsset(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAssetStatusCollectionViaAsset() As Boolean
		Get
			Return _alwaysFetchAssetStatusCollectionViaAsset
		End Get
		Set
			_alwaysFetchAssetStatusCollectionViaAsset = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetStatusCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Clears the asset status collection only on a True-to-False change with a
				' non-Nothing field.
				If _alreadyFetchedAssetStatusCollectionViaAsset AndAlso Not value AndAlso (_assetStatusCollectionViaAsset IsNot Nothing) Then
					_assetStatusCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetStatusCollectionViaAsset = value
			End Set
		End Property
		''' <summary>
		''' Returns an AssetTypeCollection through GetMultiAssetTypeCollectionViaAsset(False), with
		''' its own pair of flags.
		''' </summary>
		Public Overridable ReadOnly Property AssetTypeCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
		Get
			Return GetMultiAssetTypeCollectionViaAsset(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAssetTypeCollectionViaAsset() As Boolean
		Get
			Return _alwaysFetchAssetTypeCollectionViaAsset
		End Get
		Set
			_alwaysFetchAssetTypeCollectionViaAsset = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetTypeCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetTypeCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedAssetTypeCollectionViaAsset AndAlso Not value AndAlso (_assetTypeCollectionViaAsset IsNot Nothing) Then
					_assetTypeCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetTypeCollectionViaAsset = value
			End Set
		End Property
		''' <summary>
		''' This property and BankCollectionViaVendorPaymentVoucher both return a BankCollection.
		''' They use different GetMulti methods and different backing fields, so each keeps its own
		''' contents and flags.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			Return GetMultiBankCollectionViaVendorReceiptVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchBankCollectionViaVendorReceiptVoucher
		End Get
		Set
			_alwaysFetchBankCollectionViaVendorReceiptVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Resetting here empties only the receipt-voucher BankCollection. The
				' payment-voucher BankCollection is not affected.
				If _alreadyFetchedBankCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_bankCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_bankCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = value
			End Set
		End Property
		''' <summary>
		''' The payment-voucher counterpart of the BankCollection above, read through
		''' GetMultiBankCollectionViaVendorPaymentVoucher(False).
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Get
			Return GetMultiBankCollectionViaVendorPaymentVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchBankCollectionViaVendorPaymentVoucher
		End Get
		Set
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears _bankCollectionViaVendorPaymentVoucher only. A BankCollection held for
				' receipt vouchers is left unchanged.
				If _alreadyFetchedBankCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_bankCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_bankCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Returns a BankAccountCollection. A second BankAccountCollection property follows, for
		''' receipt vouchers, with separate state.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher
		End Get
		Set
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_bankAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Get
			Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher
		End Get
		Set
			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Example: with 3 bank accounts held for receipt vouchers and the flag True,
				' assigning False clears those 3. The payment-voucher bank accounts stay.
				If _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_bankAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property
		''' <summary>
		''' Returns a CashAccountCollection through
		''' GetMultiCashAccountCollectionViaVendorReceiptVoucher(False). Its payment-voucher twin
		''' follows with independent state.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Get
			Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher
		End Get
		Set
			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_cashAccountCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_cashAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Get
			Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher
		End Get
		Set
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only the payment-voucher cash account cache is emptied here.
				If _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_cashAccountCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_cashAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Returns a CreditMemoPurposeCollection, cached apart from the VendorCreditMemo
		''' collection.
		''' </summary>
		Public Overridable ReadOnly Property CreditMemoPurposeCollectionViaVendorCreditMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
		Get
			Return GetMultiCreditMemoPurposeCollectionViaVendorCreditMemo(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo() As Boolean
		Get
			Return _alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo
		End Get
		Set
			_alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo() As Boolean
			Get
				Return _alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo AndAlso Not value AndAlso (_creditMemoPurposeCollectionViaVendorCreditMemo IsNot Nothing) Then
					_creditMemoPurposeCollectionViaVendorCreditMemo.Clear()
				End If
				_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = value
			End Set
		End Property
		''' <summary>
		''' Six properties return a CurrencyCollection, one each through purchase return, service
		''' purchase, purchase, purchase cost, asset purchase and purchase order. Each has its own
		''' field and flags, so resetting one leaves the other five as they were.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseReturn() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaPurchaseReturn(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchaseReturn() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaPurchaseReturn
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaPurchaseReturn = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseReturn() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				' Clears only _currencyCollectionViaPurchaseReturn, and only when the flag moves
				' from True to False.
				If _alreadyFetchedCurrencyCollectionViaPurchaseReturn AndAlso Not value AndAlso (_currencyCollectionViaPurchaseReturn IsNot Nothing) Then
					_currencyCollectionViaPurchaseReturn.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchaseReturn = value
			End Set
		End Property
		''' <summary>
		''' Reads the service-purchase currency collection through
		''' GetMultiCurrencyCollectionViaServicePurchase(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaServicePurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaServicePurchase(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaServicePurchase() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaServicePurchase
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaServicePurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaServicePurchase() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaServicePurchase
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaServicePurchase AndAlso Not value AndAlso (_currencyCollectionViaServicePurchase IsNot Nothing) Then
					_currencyCollectionViaServicePurchase.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaServicePurchase = value
			End Set
		End Property
		''' <summary>
		''' Reads the purchase currency collection through
		''' GetMultiCurrencyCollectionViaPurchase(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaPurchase(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchase() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaPurchase
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaPurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchase() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPurchase
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaPurchase AndAlso Not value AndAlso (_currencyCollectionViaPurchase IsNot Nothing) Then
					_currencyCollectionViaPurchase.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchase = value
			End Set
		End Property
		''' <summary>
		''' Reads the purchase-cost currency collection through
		''' GetMultiCurrencyCollectionViaPurchaseCost(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseCost() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaPurchaseCost(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchaseCost() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaPurchaseCost
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaPurchaseCost = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseCost() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaPurchaseCost AndAlso Not value AndAlso (_currencyCollectionViaPurchaseCost IsNot Nothing) Then
					_currencyCollectionViaPurchaseCost.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchaseCost = value
			End Set
		End Property
		''' <summary>
		''' Reads the asset-purchase currency collection through
		''' GetMultiCurrencyCollectionViaAssetPurchase(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaAssetPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaAssetPurchase(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaAssetPurchase() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaAssetPurchase
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaAssetPurchase = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaAssetPurchase() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaAssetPurchase AndAlso Not value AndAlso (_currencyCollectionViaAssetPurchase IsNot Nothing) Then
					_currencyCollectionViaAssetPurchase.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaAssetPurchase = value
			End Set
		End Property
		''' <summary>
		''' Reads the purchase-order currency collection through
		''' GetMultiCurrencyCollectionViaPurchaseOrder(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseOrder() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Get
			Return GetMultiCurrencyCollectionViaPurchaseOrder(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchaseOrder() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaPurchaseOrder
		End Get
		Set
			_alwaysFetchCurrencyCollectionViaPurchaseOrder = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseOrder() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				' The clear here affects the purchase-order currency collection alone, even though
				' the other currency properties hold the same collection type.
				If _alreadyFetchedCurrencyCollectionViaPurchaseOrder AndAlso Not value AndAlso (_currencyCollectionViaPurchaseOrder IsNot Nothing) Then
					_currencyCollectionViaPurchaseOrder.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchaseOrder = value
			End Set
		End Property
		''' <summary>
		''' Returns a DebitMemoPurposeCollection, cached apart from the VendorDebitMemo collection
		''' and governed only by the two flags below.
		''' </summary>
		Public Overridable ReadOnly Property DebitMemoPurposeCollectionViaVendorDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
		Get
			Return GetMultiDebitMemoPurposeCollectionViaVendorDebitMemo(False)
		End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo() As Boolean
		Get
			Return _alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo
		End Get
		Set
			_alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo = value
		End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo() As Boolean
			Get
				Return _alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				' The same reset rule as every AlreadyFetched setter in this class. A True flag, a
				' False value and a non-Nothing field are all needed before Clear() runs. The flag
				' is stored afterwards.
				If _alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo AndAlso Not value AndAlso (_debitMemoPurposeCollectionViaVendorDebitMemo IsNot Nothing) Then
					_debitMemoPurposeCollectionViaVendorDebitMemo.Clear()
				End If
				_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = value
			End Set
		End Property

#End Region 

	End Class
End Namespace
