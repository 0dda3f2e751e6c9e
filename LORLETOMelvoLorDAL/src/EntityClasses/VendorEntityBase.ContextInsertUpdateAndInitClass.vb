' Gives the vendor entity its LLBLGen Pro plumbing for initialising, persisting and sharing
' context with its related data. Both init paths, InitClassEmpty for a new vendor and
' InitClassFetch for loading one by strVendorId, go through InitClassMembers, which builds an
' empty collection and resets the fetch flags for each relation. Insert and update go to a
' VendorDAO, passing the entity's Fields and current Transaction, and return its Boolean result
' unchanged. AddInternalsToContext and GetRelatedData both walk the same 41 relation fields, so
' InitClassMembers must have run before either is called.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

#Region "Methods"
		''' <summary> Adds entity to the context, using the AddInternalsToContext() to also add related data. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collection fields are used here without null checks, so this relies on
			' InitClassMembers having created every one of them. Only the two single-entity
			' references at the end are guarded. Assigning ActiveContext to each collection lets
			' related entities held by this vendor share its context.
			_asset.ActiveContext = ActiveContext
			_assetPurchase.ActiveContext = ActiveContext
			_purchase.ActiveContext = ActiveContext
			_purchaseCost.ActiveContext = ActiveContext
			_purchaseOrder.ActiveContext = ActiveContext
			_purchaseReturn.ActiveContext = ActiveContext
			_requestForProposal.ActiveContext = ActiveContext
			_servicePurchase.ActiveContext = ActiveContext
			_vendorCreditMemo.ActiveContext = ActiveContext
			_vendorDebitMemo.ActiveContext = ActiveContext
			_vendorPaymentVoucher.ActiveContext = ActiveContext
			_vendorReceiptVoucher.ActiveContext = ActiveContext
			' These collections, unlike the direct ones above, are not given this vendor as their
			' containing entity in InitClassMembers, but they still receive the same context here.
			_accountChequeCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
			_assetStatusCollectionViaAsset.ActiveContext = ActiveContext
			_assetTypeCollectionViaAsset.ActiveContext = ActiveContext
			_bankCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
			_bankCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
			_bankAccountCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
			_bankAccountCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
			_cashAccountCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
			_cashAccountCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
			_creditMemoPurposeCollectionViaVendorCreditMemo.ActiveContext = ActiveContext
			_currencyCollectionViaPurchaseReturn.ActiveContext = ActiveContext
			_currencyCollectionViaServicePurchase.ActiveContext = ActiveContext
			_currencyCollectionViaPurchase.ActiveContext = ActiveContext
			_currencyCollectionViaPurchaseCost.ActiveContext = ActiveContext
			_currencyCollectionViaAssetPurchase.ActiveContext = ActiveContext
			_currencyCollectionViaPurchaseOrder.ActiveContext = ActiveContext
			_debitMemoPurposeCollectionViaVendorDebitMemo.ActiveContext = ActiveContext
			_locationCollectionViaAsset.ActiveContext = ActiveContext
			_manufacturerCollectionViaAsset.ActiveContext = ActiveContext
			_paymentTypeCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
			_paymentTypeCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
			_purchaseCollectionViaPurchaseCost.ActiveContext = ActiveContext
			_purchaseCostTypeCollectionViaPurchaseCost.ActiveContext = ActiveContext
			_warehouseCollectionViaPurchaseOrder.ActiveContext = ActiveContext
			_warehouseCollectionViaPurchaseReturn.ActiveContext = ActiveContext
			_warehouseCollectionViaPurchase.ActiveContext = ActiveContext
			_warehouseCollectionViaAssetPurchase.ActiveContext = ActiveContext
			'// m:1 related entities


			If Not _account Is Nothing Then
				_account.ActiveContext = ActiveContext
			End If
			If Not _currency Is Nothing Then
				_currency.ActiveContext = ActiveContext
			End If
		End Sub


		''' <summary> All the actions needed for entity insert are defined here.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created on each call, and DirectCast throws InvalidCastException if
			' CreateDAOInstance returns anything other than a VendorDAO. Passing Me.Transaction
			' lets the insert join this entity's transaction, and the Boolean from AddNew is the
			' insert result.
			Dim dao As DaoClasses.VendorDAO = DirectCast(CreateDAOInstance(), DaoClasses.VendorDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> All the actions needed for entity update are defined here.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			' Same pattern as InsertEntity, but the current field values go to UpdateExisting, and
			' its Boolean is returned as is.
			Dim dao As DaoClasses.VendorDAO = DirectCast(CreateDAOInstance(), DaoClasses.VendorDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> All the actions needed for entity update are defined here, but only for the fields mentioned in updateRestriction</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The only difference from the other UpdateEntity overload is the predicate, which is
			' handed to the DAO as a third argument. How it limits the update is decided there.
			Dim dao As DaoClasses.VendorDAO = DirectCast(CreateDAOInstance(), DaoClasses.VendorDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing fires before any state is touched, and OnInitialized fires only after
			' the fields, IsNew, the validator and all members are set. In this path the fields
			' are created before the members, the reverse of InitClassFetch.
			OnInitializing()
			Me.Fields = CreateFields()
			' Marking the entity as new means a later save takes the insert path (InsertEntity)
			' rather than an update.
			Me.IsNew = True
			Me.Validator = validatorToUse


			' This creates the empty related collections that AddInternalsToContext later
			' dereferences without checks, so it must not be skipped.
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary> Generates the class member dataobjects, for those which have to be generated at runtime.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set comes from the factory keyed on EntityType.VendorEntity. Both init
			' paths call this, so each initialisation starts from a fresh fields object rather
			' than reusing earlier values.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorEntity)
		End Function

		''' <summary>Creates the transaction object used by this entity.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' The transaction is built with exactly the isolation level and name passed in.
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates a new ITypeDefaultValue instance. Called from a property of this class</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Creates for this entity a GeneralEntityCollection with all related entities available, directly related to this entity. </summary>
		''' <returns>GeneralEntityCollection with all related entities which are directly related to this entity.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, object)
			' Keys are fixed names, one per relation field: the two single references first, then
			' the direct collections, then the Via collections, 41 entries in all. Dictionary.Add
			' throws ArgumentException on a duplicate key, so a newly added relation needs a name
			' not already used here. _account and _currency may still be Nothing, and their keys
			' then map to Nothing.
			Dim toReturn As New System.Collections.Generic.Dictionary(Of String, Object)()
			toReturn.Add("Account", _account)
			toReturn.Add("Currency", _currency)
			toReturn.Add("Asset", _asset)
			toReturn.Add("AssetPurchase", _assetPurchase)
			toReturn.Add("Purchase", _purchase)
			toReturn.Add("PurchaseCost", _purchaseCost)
			toReturn.Add("PurchaseOrder", _purchaseOrder)
			toReturn.Add("PurchaseReturn", _purchaseReturn)
			toReturn.Add("RequestForProposal", _requestForProposal)
			toReturn.Add("ServicePurchase", _servicePurchase)
			toReturn.Add("VendorCreditMemo", _vendorCreditMemo)
			toReturn.Add("VendorDebitMemo", _vendorDebitMemo)
			toReturn.Add("VendorPaymentVoucher", _vendorPaymentVoucher)
			toReturn.Add("VendorReceiptVoucher", _vendorReceiptVoucher)
			toReturn.Add("AccountChequeCollectionViaVendorPaymentVoucher", _accountChequeCollectionViaVendorPaymentVoucher)
			toReturn.Add("AssetStatusCollectionViaAsset", _assetStatusCollectionViaAsset)
			toReturn.Add("AssetTypeCollectionViaAsset", _assetTypeCollectionViaAsset)
			toReturn.Add("BankCollectionViaVendorReceiptVoucher", _bankCollectionViaVendorReceiptVoucher)
			toReturn.Add("BankCollectionViaVendorPaymentVoucher", _bankCollectionViaVendorPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaVendorPaymentVoucher", _bankAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaVendorReceiptVoucher", _bankAccountCollectionViaVendorReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaVendorReceiptVoucher", _cashAccountCollectionViaVendorReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaVendorPaymentVoucher", _cashAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("CreditMemoPurposeCollectionViaVendorCreditMemo", _creditMemoPurposeCollectionViaVendorCreditMemo)
			toReturn.Add("CurrencyCollectionViaPurchaseReturn", _currencyCollectionViaPurchaseReturn)
			toReturn.Add("CurrencyCollectionViaServicePurchase", _currencyCollectionViaServicePurchase)
			toReturn.Add("CurrencyCollectionViaPurchase", _currencyCollectionViaPurchase)
			toReturn.Add("CurrencyCollectionViaPurchaseCost", _currencyCollectionViaPurchaseCost)
			toReturn.Add("CurrencyCollectionViaAssetPurchase", _currencyCollectionViaAssetPurchase)
			toReturn.Add("CurrencyCollectionViaPurchaseOrder", _currencyCollectionViaPurchaseOrder)
			toReturn.Add("DebitMemoPurposeCollectionViaVendorDebitMemo", _debitMemoPurposeCollectionViaVendorDebitMemo)
			toReturn.Add("LocationCollectionViaAsset", _locationCollectionViaAsset)
			toReturn.Add("ManufacturerCollectionViaAsset", _manufacturerCollectionViaAsset)
			toReturn.Add("PaymentTypeCollectionViaVendorReceiptVoucher", _paymentTypeCollectionViaVendorReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaVendorPaymentVoucher", _paymentTypeCollectionViaVendorPaymentVoucher)
			toReturn.Add("PurchaseCollectionViaPurchaseCost", _purchaseCollectionViaPurchaseCost)
			toReturn.Add("PurchaseCostTypeCollectionViaPurchaseCost", _purchaseCostTypeCollectionViaPurchaseCost)
			toReturn.Add("WarehouseCollectionViaPurchaseOrder", _warehouseCollectionViaPurchaseOrder)
			toReturn.Add("WarehouseCollectionViaPurchaseReturn", _warehouseCollectionViaPurchaseReturn)
			toReturn.Add("WarehouseCollectionViaPurchase", _warehouseCollectionViaPurchase)
			toReturn.Add("WarehouseCollectionViaAssetPurchase", _warehouseCollectionViaAssetPurchase)
			Return toReturn
		End Function

		''' <summary>Initializes the class members and fetches the entity with the given primary key value.</summary>
		Protected Overridable Sub InitClassFetch(ByVal strVendorId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, the validator and the members are set before the fields are
			' created. Fetch then runs against the fields object created just before it.
			OnInitializing()
			Me.Validator = validator

			InitClassMembers()
			
			Me.Fields = CreateFields()

			' The two Nothing arguments fill Fetch's remaining parameters, and only the Boolean
			' result is used, to decide IsNew below.
			Dim success As Boolean = Fetch(strVendorId, prefetchPathToUse, Nothing, Nothing)

			' A successful fetch gives IsNew = False, so a later save updates. If the fetch fails,
			' for example because no vendor has strVendorId, the entity stays new and a later save
			' inserts instead.
			Me.IsNew = Not (success)

			OnInitialized()
		End Sub
		
		''' <summary> Member initialization method. This method is called from all Init() methods of this class </summary>
		Private Sub InitClassMembers()

			' Each direct collection gets its own entity factory and is tied to this vendor
			' through SetContainingEntityInfo with the name "Vendor". Its always-fetch and
			' already-fetched flags both start False.
			_asset = New AssetCollection(New AssetEntityFactory())
			_asset.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchAsset = False
			_alreadyFetchedAsset = False

			' Same three steps as for _asset; every direct collection down to
			' _vendorReceiptVoucher follows this pattern, and a new direct relation needs all
			' three.
			_assetPurchase = New AssetPurchaseCollection(New AssetPurchaseEntityFactory())
			_assetPurchase.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchAssetPurchase = False
			_alreadyFetchedAssetPurchase = False

			_purchase = New PurchaseCollection(New PurchaseEntityFactory())
			_purchase.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchPurchase = False
			_alreadyFetchedPurchase = False

			_purchaseCost = New PurchaseCostCollection(New PurchaseCostEntityFactory())
			_purchaseCost.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchPurchaseCost = False
			_alreadyFetchedPurchaseCost = False

			_purchaseOrder = New PurchaseOrderCollection(New PurchaseOrderEntityFactory())
			_purchaseOrder.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchPurchaseOrder = False
			_alreadyFetchedPurchaseOrder = False

			_purchaseReturn = New PurchaseReturnCollection(New PurchaseReturnEntityFactory())
			_purchaseReturn.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchPurchaseReturn = False
			_alreadyFetchedPurchaseReturn = False

			_requestForProposal = New RequestForProposalCollection(New RequestForProposalEntityFactory())
			_requestForProposal.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchRequestForProposal = False
			_alreadyFetchedRequestForProposal = False

			_servicePurchase = New ServicePurchaseCollection(New ServicePurchaseEntityFactory())
			_servicePurchase.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchServicePurchase = False
			_alreadyFetchedServicePurchase = False

			_vendorCreditMemo = New VendorCreditMemoCollection(New VendorCreditMemoEntityFactory())
			_vendorCreditMemo.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchVendorCreditMemo = False
			_alreadyFetchedVendorCreditMemo = False

			_vendorDebitMemo = New VendorDebitMemoCollection(New VendorDebitMemoEntityFactory())
			_vendorDebitMemo.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchVendorDebitMemo = False
			_alreadyFetchedVendorDebitMemo = False

			_vendorPaymentVoucher = New VendorPaymentVoucherCollection(New VendorPaymentVoucherEntityFactory())
			_vendorPaymentVoucher.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchVendorPaymentVoucher = False
			_alreadyFetchedVendorPaymentVoucher = False

			_vendorReceiptVoucher = New VendorReceiptVoucherCollection(New VendorReceiptVoucherEntityFactory())
			_vendorReceiptVoucher.SetContainingEntityInfo(Me, "Vendor")

			_alwaysFetchVendorReceiptVoucher = False
			_alreadyFetchedVendorReceiptVoucher = False
			' From here the collections get only a factory and their two flags, with no
			' SetContainingEntityInfo call, unlike the direct collections above.
			_accountChequeCollectionViaVendorPaymentVoucher = New AccountChequeCollection(New AccountChequeEntityFactory())

			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = False
			_assetStatusCollectionViaAsset = New AssetStatusCollection(New AssetStatusEntityFactory())

			_alwaysFetchAssetStatusCollectionViaAsset = False
			_alreadyFetchedAssetStatusCollectionViaAsset = False
			_assetTypeCollectionViaAsset = New AssetTypeCollection(New AssetTypeEntityFactory())

			_alwaysFetchAssetTypeCollectionViaAsset = False
			_alreadyFetchedAssetTypeCollectionViaAsset = False
			_bankCollectionViaVendorReceiptVoucher = New BankCollection(New BankEntityFactory())

			_alwaysFetchBankCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = False
			' BankCollection is created a second time here, as are several other types below. Each
			' route through a different intermediate entity keeps its own instance and its own
			' pair of flags, so loading one route does not mark another as fetched.
			_bankCollectionViaVendorPaymentVoucher = New BankCollection(New BankEntityFactory())

			_alwaysFetchBankCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = False
			_bankAccountCollectionViaVendorPaymentVoucher = New BankAccountCollection(New BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = False
			_bankAccountCollectionViaVendorReceiptVoucher = New BankAccountCollection(New BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = False
			_cashAccountCollectionViaVendorReceiptVoucher = New CashAccountCollection(New CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = False
			_cashAccountCollectionViaVendorPaymentVoucher = New CashAccountCollection(New CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = False
			_creditMemoPurposeCollectionViaVendorCreditMemo = New CreditMemoPurposeCollection(New CreditMemoPurposeEntityFactory())

			_alwaysFetchCreditMemoPurposeCollectionViaVendorCreditMemo = False
			_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = False
			' Six separate CurrencyCollection instances are created, one per intermediate entity,
			' each with independent fetch flags.
			_currencyCollectionViaPurchaseReturn = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaPurchaseReturn = False
			_alreadyFetchedCurrencyCollectionViaPurchaseReturn = False
			_currencyCollectionViaServicePurchase = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaServicePurchase = False
			_alreadyFetchedCurrencyCollectionViaServicePurchase = False
			_currencyCollectionViaPurchase = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaPurchase = False
			_alreadyFetchedCurrencyCollectionViaPurchase = False
			_currencyCollectionViaPurchaseCost = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaPurchaseCost = False
			_alreadyFetchedCurrencyCollectionViaPurchaseCost = False
			_currencyCollectionViaAssetPurchase = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaAssetPurchase = False
			_alreadyFetchedCurrencyCollectionViaAssetPurchase = False
			_currencyCollectionViaPurchaseOrder = New CurrencyCollection(New CurrencyEntityFactory())

			_alwaysFetchCurrencyCollectionViaPurchaseOrder = False
			_alreadyFetchedCurrencyCollectionViaPurchaseOrder = False
			_debitMemoPurposeCollectionViaVendorDebitMemo = New DebitMemoPurposeCollection(New DebitMemoPurposeEntityFactory())

			_alwaysFetchDebitMemoPurposeCollectionViaVendorDebitMemo = False
			_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = False
			_locationCollectionViaAsset = New LocationCollection(New LocationEntityFactory())

			_alwaysFetchLocationCollectionViaAsset = False
			_alreadyFetchedLocationCollectionViaAsset = False
			_manufacturerCollectionViaAsset = New ManufacturerCollection(New ManufacturerEntityFactory())

			_alwaysFetchManufacturerCollectionViaAsset = False
			_alreadyFetchedManufacturerCollectionViaAsset = False
			_paymentTypeCollectionViaVendorReceiptVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = False
			_paymentTypeCollectionViaVendorPaymentVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = False
			_purchaseCollectionViaPurchaseCost = New PurchaseCollection(New PurchaseEntityFactory())

			_alwaysFetchPurchaseCollectionViaPurchaseCost = False
			_alreadyFetchedPurchaseCollectionViaPurchaseCost = False
			_purchaseCostTypeCollectionViaPurchaseCost = New PurchaseCostTypeCollection(New PurchaseCostTypeEntityFactory())

			_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = False
			_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = False
			' The four WarehouseCollection routes are likewise separate instances with their own
			' flags.
			_warehouseCollectionViaPurchaseOrder = New WarehouseCollection(New WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchaseOrder = False
			_alreadyFetchedWarehouseCollectionViaPurchaseOrder = False
			_warehouseCollectionViaPurchaseReturn = New WarehouseCollection(New WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchaseReturn = False
			_alreadyFetchedWarehouseCollectionViaPurchaseReturn = False
			_warehouseCollectionViaPurchase = New WarehouseCollection(New WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchase = False
			_alreadyFetchedWarehouseCollectionViaPurchase = False
			_warehouseCollectionViaAssetPurchase = New WarehouseCollection(New WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaAssetPurchase = False
			_alreadyFetchedWarehouseCollectionViaAssetPurchase = False
			' The single-entity references start as Nothing rather than as empty objects, which is
			' why AddInternalsToContext checks them. Their ReturnsNewIfNotFound flags start True
			' and their fetch flags False, mirroring the collections.
			_account = Nothing
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			' _currency is reset the same way as _account. Both must be reset here because
			' InitClassMembers runs on every init path.
			_currency = Nothing
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False

			' Runs only after every collection, reference and flag has been reset.
			' OnInitClassMembersComplete is the final step of member initialisation, and it
			' returns before either init method raises OnInitialized.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

#End Region

	End Class

End Namespace
