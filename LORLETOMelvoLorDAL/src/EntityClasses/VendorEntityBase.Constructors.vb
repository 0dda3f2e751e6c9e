' Builds VendorEntityBase instances in three ways: two public constructors hand a vendor key to
' InitClassFetch together with either a prefetch path or a validator, and a protected constructor
' rebuilds an instance from serialized data. The deserialization constructor first lets the base
' class restore itself. It then reads back, in a fixed order, the related collections and single
' entity references along with their fetch flags, and re-attaches save handlers to the restored
' single references. Last, it calls the base fixup step. PerformDesyncSetupFKFieldChange detaches
' the related currency or account when its foreign-key field changes and passes other fields to
' the base class, and GetInheritanceInfoProvider supplies the project's inheritance provider.
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

		#Region "Class Constructors"
		''' <summary> Initializes a new instance of the <see cref="VendorEntityBase"/> class using a prefetch path. When the query which creates this instance doesn't specify a prefetch path, you can use this constructor.</summary>
		''' <param name="strVendorId">PK value for the Vendor which data should be fetched into this object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this entity</param>
		Public Sub New(ByVal strVendorId As String, ByVal prefetchPathToUse As IPrefetchPath)
			' The base constructor runs first so the base state exists before InitClassFetch works
			' on this instance; VB only accepts the MyBase.New call as the first statement of a
			' constructor.
			MyBase.New()
			' The validator argument is passed as Nothing here, so this overload and the one below
			' differ only in which of the two optional arguments reaches InitClassFetch.
			InitClassFetch(strVendorId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="VendorEntityBase"/> class with the specified values.</summary>
		''' <param name="strVendorId">PK value for the Vendor which data should be fetched into this object</param>
		''' <param name="validator">The custom validator object for this VendorEntity</param>
		Public Sub New(ByVal strVendorId As String, ByVal validator As IValidator)
			MyBase.New()
			' This is the mirror of the prefetch overload: the validator is passed through and the
			' prefetch path is Nothing.
			InitClassFetch(strVendorId, validator, Nothing)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' The base class restores its own state from the same info and context before this
			' class reads its own members.
			MyBase.New(info, context)
			' Each related collection is stored as three entries: the collection, its always-fetch
			' flag and its already-fetched flag, each under a key equal to the field name. A key
			' missing from info makes GetValue or GetBoolean throw SerializationException, so
			' renaming a field also means renaming the key under which its value is stored.
			_asset = CType(info.GetValue("_asset", GetType(AssetCollection)), AssetCollection)
			' The flags are copied as stored, not recomputed, so the restored instance carries the
			' same fetch state for this collection as the one that was serialized.
			_alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			_alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")
			_assetPurchase = CType(info.GetValue("_assetPurchase", GetType(AssetPurchaseCollection)), AssetPurchaseCollection)
			_alwaysFetchAssetPurchase = info.GetBoolean("_alwaysFetchAssetPurchase")
			_alreadyFetchedAssetPurchase = info.GetBoolean("_alreadyFetchedAssetPurchase")
			_purchase = CType(info.GetValue("_purchase", GetType(PurchaseCollection)), PurchaseCollection)
			_alwaysFetchPurchase = info.GetBoolean("_alwaysFetchPurchase")
			_alreadyFetchedPurchase = info.GetBoolean("_alreadyFetchedPurchase")
			_purchaseCost = CType(info.GetValue("_purchaseCost", GetType(PurchaseCostCollection)), PurchaseCostCollection)
			_alwaysFetchPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCost")
			_alreadyFetchedPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCost")
			_purchaseOrder = CType(info.GetValue("_purchaseOrder", GetType(PurchaseOrderCollection)), PurchaseOrderCollection)
			_alwaysFetchPurchaseOrder = info.GetBoolean("_alwaysFetchPurchaseOrder")
			_alreadyFetchedPurchaseOrder = info.GetBoolean("_alreadyFetchedPurchaseOrder")
			_purchaseReturn = CType(info.GetValue("_purchaseReturn", GetType(PurchaseReturnCollection)), PurchaseReturnCollection)
			_alwaysFetchPurchaseReturn = info.GetBoolean("_alwaysFetchPurchaseReturn")
			_alreadyFetchedPurchaseReturn = info.GetBoolean("_alreadyFetchedPurchaseReturn")
			_requestForProposal = CType(info.GetValue("_requestForProposal", GetType(RequestForProposalCollection)), RequestForProposalCollection)
			_alwaysFetchRequestForProposal = info.GetBoolean("_alwaysFetchRequestForProposal")
			_alreadyFetchedRequestForProposal = info.GetBoolean("_alreadyFetchedRequestForProposal")
			_servicePurchase = CType(info.GetValue("_servicePurchase", GetType(ServicePurchaseCollection)), ServicePurchaseCollection)
			_alwaysFetchServicePurchase = info.GetBoolean("_alwaysFetchServicePurchase")
			_alreadyFetchedServicePurchase = info.GetBoolean("_alreadyFetchedServicePurchase")
			_vendorCreditMemo = CType(info.GetValue("_vendorCreditMemo", GetType(VendorCreditMemoCollection)), VendorCreditMemoCollection)
			_alwaysFetchVendorCreditMemo = info.GetBoolean("_alwaysFetchVendorCreditMemo")
			_alreadyFetchedVendorCreditMemo = info.GetBoolean("_alreadyFetchedVendorCreditMemo")
			_vendorDebitMemo = CType(info.GetValue("_vendorDebitMemo", GetType(VendorDebitMemoCollection)), VendorDebitMemoCollection)
			_alwaysFetchVendorDebitMemo = info.GetBoolean("_alwaysFetchVendorDebitMemo")
			_alreadyFetchedVendorDebitMemo = info.GetBoolean("_alreadyFetchedVendorDebitMemo")
			_vendorPaymentVoucher = CType(info.GetValue("_vendorPaymentVoucher", GetType(VendorPaymentVoucherCollection)), VendorPaymentVoucherCollection)
			_alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
			_alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")
			_vendorReceiptVoucher = CType(info.GetValue("_vendorReceiptVoucher", GetType(VendorReceiptVoucherCollection)), VendorReceiptVoucherCollection)
			_alwaysFetchVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorReceiptVoucher")
			_alreadyFetchedVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorReceiptVoucher")
			' From here on, the collection names end in Via plus another entity, and they follow
			' the same three-entry pattern. Several of them share a collection type, for example
			' the two BankCollection fields below, and each is still read under its own key.
			_accountChequeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaVendorPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher")
			' Both the AssetStatus and AssetType collections are reached via Asset and are
			' restored as separate fields with separate flags, so fetching one does not mark the
			' other as fetched.
			_assetStatusCollectionViaAsset = CType(info.GetValue("_assetStatusCollectionViaAsset", GetType(AssetStatusCollection)), AssetStatusCollection)
			_alwaysFetchAssetStatusCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetStatusCollectionViaAsset")
			_alreadyFetchedAssetStatusCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetStatusCollectionViaAsset")
			_assetTypeCollectionViaAsset = CType(info.GetValue("_assetTypeCollectionViaAsset", GetType(AssetTypeCollection)), AssetTypeCollection)
			_alwaysFetchAssetTypeCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetTypeCollectionViaAsset")
			_alreadyFetchedAssetTypeCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetTypeCollectionViaAsset")
			_bankCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankCollectionViaVendorReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorReceiptVoucher")
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorReceiptVoucher")
			_bankCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankCollectionViaVendorPaymentVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorPaymentVoucher")
			_bankAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher")
			_bankAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher")
			_cashAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher")
			_cashAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher")
			_creditMemoPurposeCollectionViaVendorCreditMemo = CType(info.GetValue("_creditMemoPurposeCollectionViaVendorCreditMemo", GetType(CreditMemoPurposeCollection)), CreditMemoPurposeCollection)
			_alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo = info.GetBoolean("_alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo")
			_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = info.GetBoolean("_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo")
			' Six CurrencyCollection fields are restored in a row, one per Via name. Each is a
			' distinct entry, and every value read under one key is assigned only to the field of
			' the same name.
			_currencyCollectionViaPurchaseReturn = CType(info.GetValue("_currencyCollectionViaPurchaseReturn", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseReturn")
			_alreadyFetchedCurrencyCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseReturn")
			_currencyCollectionViaServicePurchase = CType(info.GetValue("_currencyCollectionViaServicePurchase", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaServicePurchase = info.GetBoolean("_alwaysFetchCurrencyCollectionViaServicePurchase")
			_alreadyFetchedCurrencyCollectionViaServicePurchase = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaServicePurchase")
			_currencyCollectionViaPurchase = CType(info.GetValue("_currencyCollectionViaPurchase", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchase = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchase")
			_alreadyFetchedCurrencyCollectionViaPurchase = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchase")
			_currencyCollectionViaPurchaseCost = CType(info.GetValue("_currencyCollectionViaPurchaseCost", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseCost")
			_alreadyFetchedCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseCost")
			_currencyCollectionViaAssetPurchase = CType(info.GetValue("_currencyCollectionViaAssetPurchase", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchCurrencyCollectionViaAssetPurchase")
			_alreadyFetchedCurrencyCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaAssetPurchase")
			_currencyCollectionViaPurchaseOrder = CType(info.GetValue("_currencyCollectionViaPurchaseOrder", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseOrder")
			_alreadyFetchedCurrencyCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseOrder")
			_debitMemoPurposeCollectionViaVendorDebitMemo = CType(info.GetValue("_debitMemoPurposeCollectionViaVendorDebitMemo", GetType(DebitMemoPurposeCollection)), DebitMemoPurposeCollection)
			_alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo = info.GetBoolean("_alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo")
			_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = info.GetBoolean("_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo")
			_locationCollectionViaAsset = CType(info.GetValue("_locationCollectionViaAsset", GetType(LocationCollection)), LocationCollection)
			_alwaysFetchLocationCollectionViaAsset = info.GetBoolean("_alwaysFetchLocationCollectionViaAsset")
			_alreadyFetchedLocationCollectionViaAsset = info.GetBoolean("_alreadyFetchedLocationCollectionViaAsset")
			_manufacturerCollectionViaAsset = CType(info.GetValue("_manufacturerCollectionViaAsset", GetType(ManufacturerCollection)), ManufacturerCollection)
			_alwaysFetchManufacturerCollectionViaAsset = info.GetBoolean("_alwaysFetchManufacturerCollectionViaAsset")
			_alreadyFetchedManufacturerCollectionViaAsset = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaAsset")
			_paymentTypeCollectionViaVendorReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher")
			_paymentTypeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher")
			_purchaseCollectionViaPurchaseCost = CType(info.GetValue("_purchaseCollectionViaPurchaseCost", GetType(PurchaseCollection)), PurchaseCollection)
			_alwaysFetchPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCollectionViaPurchaseCost")
			_alreadyFetchedPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCollectionViaPurchaseCost")
			_purchaseCostTypeCollectionViaPurchaseCost = CType(info.GetValue("_purchaseCostTypeCollectionViaPurchaseCost", GetType(PurchaseCostTypeCollection)), PurchaseCostTypeCollection)
			_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost")
			_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost")
			_warehouseCollectionViaPurchaseOrder = CType(info.GetValue("_warehouseCollectionViaPurchaseOrder", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchaseOrder")
			_alreadyFetchedWarehouseCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchaseOrder")
			_warehouseCollectionViaPurchaseReturn = CType(info.GetValue("_warehouseCollectionViaPurchaseReturn", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchaseReturn")
			_alreadyFetchedWarehouseCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchaseReturn")
			_warehouseCollectionViaPurchase = CType(info.GetValue("_warehouseCollectionViaPurchase", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaPurchase = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchase")
			_alreadyFetchedWarehouseCollectionViaPurchase = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchase")
			_warehouseCollectionViaAssetPurchase = CType(info.GetValue("_warehouseCollectionViaAssetPurchase", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchWarehouseCollectionViaAssetPurchase")
			_alreadyFetchedWarehouseCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaAssetPurchase")
			' Single related entities differ from collections in two ways: the restored reference
			' may be Nothing, and besides the two fetch flags they carry a ReturnsNewIfNotFound
			' flag.
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' AddHandler on a Nothing reference would throw, so the AfterSave hook is attached
			' only when an account was restored. Once it is attached, saving that account runs
			' OnEntityAfterSave on this instance.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			' The flags are read whether or not the account reference was Nothing, so they are
			' required entries in info even for a vendor without a restored account.
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
			' The currency follows the same handling as the account: the reference is restored,
			' the AfterSave hook is attached only when it is not Nothing, and then its three flags
			' are read.
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			' This call runs last, after every field of this class has been assigned. It passes
			' the base class the field-info and persistence-info provider instances for its fixup,
			' so the fixup sees the fully restored state.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		#End Region

		#Region "Custom Methods"
		''' <summary>Performs the desync setup when a FK field is changed. The related entity is desynced from this entity so it is no longer related to the new entity.</summary>
		''' <param name="fieldIndex">The fieldindex of the field which value changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Only the two foreign-key fields that point at single related entities are handled
			' here, and any other index falls through to the base class.
			Select Case fieldIndex
				Case VendorFieldIndex.StrCurrencyId
					' For example, setting StrCurrencyId to a new value detaches the currency held
					' so far, while the account link and its flags stay as they were.
					DesetupSyncCurrency(True, False)
					' The flag is cleared because the currency held so far belonged to the old key
					' value. Without this, the flag would still mark the relation as fetched for a
					' currency that no longer matches the field.
					_alreadyFetchedCurrency = False

				Case VendorFieldIndex.StrAccountId
					' The account gets the same treatment when StrAccountId changes: it is
					' detached with the same literal arguments as the currency.
					DesetupSyncAccount(True, False)
					' This clears the fetched state for the account, so the old account is no
					' longer reported as loaded for the new key.
					_alreadyFetchedAccount = False

				Case Else
					' Forwarding keeps whatever handling the base class applies to other field
					' indexes, so adding a new foreign-key case here must come before this branch.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The provider is taken from InheritanceInfoProviderSingleton.GetInstance on each call
			' rather than being built or cached in this class.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		#End Region

	End Class
End Namespace
