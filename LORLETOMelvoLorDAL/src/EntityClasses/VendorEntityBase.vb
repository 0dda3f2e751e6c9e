' Defines the abstract, serializable Vendor base entity on top of CommonEntityBase. It holds one
' WithEvents field per related collection or entity, each paired with its own Boolean flags. A
' shared constructor fills two type-wide dictionaries once, before any instance exists, so every
' Vendor instance reads the same custom-property tables. Instances are built only through a
' derived class. The parameterless constructor hands off to InitClassEmpty and the key constructor
' hands the vendor id to InitClassFetch, so all setup of the fields flows through those two calls.
#Region "Imports"

Imports System.Linq.Expressions
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

#End Region

Namespace EntityClasses
	''' <summary>
	''' Base class for the Vendor business object.
	''' </summary>
	<Serializable()> _
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related collection is held in its own WithEvents field, and the line after it
		''' declares two Booleans for that same relation. The declarations set no values, so every
		''' flag starts as False and every collection as Nothing until other code assigns them.
		''' Because the fields are WithEvents, a Handles clause written against one of them is
		''' detached from the old object and attached to the new one whenever the field is
		''' reassigned. Replacing a collection through the field therefore keeps its handlers
		''' connected.
		''' </summary>
		Private WithEvents _asset As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
		Private _alwaysFetchAsset, _alreadyFetchedAsset As Boolean
		Private WithEvents _assetPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		Private _alwaysFetchAssetPurchase, _alreadyFetchedAssetPurchase As Boolean
		Private WithEvents _purchase As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Private _alwaysFetchPurchase, _alreadyFetchedPurchase As Boolean
		Private WithEvents _purchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Private _alwaysFetchPurchaseCost, _alreadyFetchedPurchaseCost As Boolean
		Private WithEvents _purchaseOrder As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Private _alwaysFetchPurchaseOrder, _alreadyFetchedPurchaseOrder As Boolean
		Private WithEvents _purchaseReturn As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Private _alwaysFetchPurchaseReturn, _alreadyFetchedPurchaseReturn As Boolean
		Private WithEvents _requestForProposal As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
		Private _alwaysFetchRequestForProposal, _alreadyFetchedRequestForProposal As Boolean
		Private WithEvents _servicePurchase As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		Private _alwaysFetchServicePurchase, _alreadyFetchedServicePurchase As Boolean
		Private WithEvents _vendorCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection
		Private _alwaysFetchVendorCreditMemo, _alreadyFetchedVendorCreditMemo As Boolean
		Private WithEvents _vendorDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
		Private _alwaysFetchVendorDebitMemo, _alreadyFetchedVendorDebitMemo As Boolean
		Private WithEvents _vendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
		Private _alwaysFetchVendorPaymentVoucher, _alreadyFetchedVendorPaymentVoucher As Boolean
		Private WithEvents _vendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
		Private _alwaysFetchVendorReceiptVoucher, _alreadyFetchedVendorReceiptVoucher As Boolean
		''' <summary>
		''' From here the field names end in Via plus a second entity name, and several fields share
		''' a type. BankCollection, BankAccountCollection, CashAccountCollection and
		''' PaymentTypeCollection each appear twice, CurrencyCollection six times and
		''' WarehouseCollection four times. Each is a separate field with separate flags, so setting
		''' one collection or flag leaves the others of the same type unchanged, and a change must
		''' name the exact field.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _assetStatusCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection
		Private _alwaysFetchAssetStatusCollectionViaAsset, _alreadyFetchedAssetStatusCollectionViaAsset As Boolean
		Private WithEvents _assetTypeCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
		Private _alwaysFetchAssetTypeCollectionViaAsset, _alreadyFetchedAssetTypeCollectionViaAsset As Boolean
		Private WithEvents _bankCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private _alwaysFetchBankCollectionViaVendorReceiptVoucher, _alreadyFetchedBankCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _bankCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private _alwaysFetchBankCollectionViaVendorPaymentVoucher, _alreadyFetchedBankCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _creditMemoPurposeCollectionViaVendorCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
		Private _alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo, _alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo As Boolean
		Private WithEvents _currencyCollectionViaPurchaseReturn As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseReturn, _alreadyFetchedCurrencyCollectionViaPurchaseReturn As Boolean
		Private WithEvents _currencyCollectionViaServicePurchase As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaServicePurchase, _alreadyFetchedCurrencyCollectionViaServicePurchase As Boolean
		Private WithEvents _currencyCollectionViaPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchase, _alreadyFetchedCurrencyCollectionViaPurchase As Boolean
		Private WithEvents _currencyCollectionViaPurchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseCost, _alreadyFetchedCurrencyCollectionViaPurchaseCost As Boolean
		Private WithEvents _currencyCollectionViaAssetPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaAssetPurchase, _alreadyFetchedCurrencyCollectionViaAssetPurchase As Boolean
		Private WithEvents _currencyCollectionViaPurchaseOrder As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseOrder, _alreadyFetchedCurrencyCollectionViaPurchaseOrder As Boolean
		Private WithEvents _debitMemoPurposeCollectionViaVendorDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
		Private _alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo, _alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo As Boolean
		Private WithEvents _locationCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
		Private _alwaysFetchLocationCollectionViaAsset, _alreadyFetchedLocationCollectionViaAsset As Boolean
		Private WithEvents _manufacturerCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
		Private _alwaysFetchManufacturerCollectionViaAsset, _alreadyFetchedManufacturerCollectionViaAsset As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _purchaseCollectionViaPurchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Private _alwaysFetchPurchaseCollectionViaPurchaseCost, _alreadyFetchedPurchaseCollectionViaPurchaseCost As Boolean
		Private WithEvents _purchaseCostTypeCollectionViaPurchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
		Private _alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost, _alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost As Boolean
		Private WithEvents _warehouseCollectionViaPurchaseOrder As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaPurchaseOrder, _alreadyFetchedWarehouseCollectionViaPurchaseOrder As Boolean
		Private WithEvents _warehouseCollectionViaPurchaseReturn As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaPurchaseReturn, _alreadyFetchedWarehouseCollectionViaPurchaseReturn As Boolean
		Private WithEvents _warehouseCollectionViaPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaPurchase, _alreadyFetchedWarehouseCollectionViaPurchase As Boolean
		Private WithEvents _warehouseCollectionViaAssetPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaAssetPurchase, _alreadyFetchedWarehouseCollectionViaAssetPurchase As Boolean
		''' <summary>
		''' Single related entities use a plain entity field instead of a collection, and their flag
		''' line declares three Booleans rather than two. The third flag, ending in
		''' ReturnsNewIfNotFound, exists only for these two references, so the two-flag pattern of
		''' the collection fields above does not cover them.
		''' </summary>
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		''' <summary>
		''' This single CurrencyEntity reference is distinct from the six CurrencyCollection fields
		''' above, and its flags are separate as well, so assigning one never touches the other.
		''' </summary>
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>All names of the custom properties of this entity.</summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>All names of the custom properties of the fields of this entity.</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Fills all lists of this Entity</summary>
		Shared Sub New()
			' Shared Sub New runs once per type, before the first instance is constructed or a
			' shared member is used, so both dictionaries are filled before either constructor
			' below runs. An exception thrown here surfaces as a TypeInitializationException and
			' leaves the type unusable.
			SetupCustomPropertyHashtables()
		End Sub
#End Region

#Region "Constructors"

		''' <summary>
		''' The class is MustInherit, so this Public constructor can be reached only from a derived
		''' class's constructor. It supplies no key and passes Nothing as the sole argument to
		''' InitClassEmpty.
		''' </summary>
		Public Sub New()
			Call Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> Creates a new VendorEntity object and fetches the Vendor with the PK value specified </summary>
		''' <param name="strVendorId">PK value for Vendor which data should be fetched into this Vendor object</param>
		Public Sub New(ByVal strVendorId As String)
			' The key is passed on unchanged as a String, with Nothing for both remaining
			' arguments. This constructor does no check of its own, so an empty or Nothing id
			' reaches InitClassFetch exactly as given. Whatever that call does when no matching
			' vendor exists decides the state of the new object.
			Call InitClassFetch(strVendorId, Nothing, Nothing)
		End Sub

#End Region

	End Class
End Namespace
