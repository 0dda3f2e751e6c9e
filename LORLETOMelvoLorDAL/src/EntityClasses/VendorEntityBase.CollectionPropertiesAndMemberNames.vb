' Exposes the vendor entity's related data through ten read-only collection properties, two
' single-entity references (Account and Currency), LLBLGen inheritance metadata and a table of
' member-name strings. Every collection getter hands off to a matching GetMulti method with False.
' Paired AlwaysFetch and AlreadyFetched flags hold the caching state next to each backing field,
' and lowering an AlreadyFetched flag empties or drops what is cached. The Account and Currency
' setters never write their fields directly. They route changes through the related entity's
' SetRelatedEntity or UnsetRelatedEntity, except during deserialization, when a SetupSync method
' receives the value instead.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class VendorEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region

#Region "Collections"
        ''' <summary>
        ''' The getter adds no logic of its own: the collection returned comes from
        ''' GetMultiLocationCollectionViaAsset, called with False. Being Overridable, a subclass can
        ''' change how it is obtained. Besides that call, the state kept for this collection in this
        ''' file is the backing field _locationCollectionViaAsset and the two flags that follow.
        ''' </summary>
        Public Overridable ReadOnly Property LocationCollectionViaAsset() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
            Get
                Return GetMultiLocationCollectionViaAsset(False)
            End Get
        End Property
        ''' <summary>
        ''' The flag is only stored here, with no side effect when it is set; nothing in this file
        ''' reads it back. Browsable(False) hides it from property grids and designers.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchLocationCollectionViaAsset() As Boolean
            Get
                Return Me._alwaysFetchLocationCollectionViaAsset
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchLocationCollectionViaAsset = value
            End Set
        End Property
        ''' <summary>
        ''' The getter reports the stored flag. The setter is the only place in this file that
        ''' empties the cached location collection.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedLocationCollectionViaAsset() As Boolean
            Get
                Return Me._alreadyFetchedLocationCollectionViaAsset
            End Get
            Set(ByVal value As Boolean)
                ' The clear happens only on a True-to-False change while a collection exists. For
                ' example, with the flag True and the field set, assigning False empties the list.
                ' With the flag already False, or when assigning True, the list is left untouched.
                ' The collection object is emptied in place rather than replaced, so references
                ' already handed out see it become empty.
                If Me._alreadyFetchedLocationCollectionViaAsset AndAlso Not value AndAlso (Not Me._locationCollectionViaAsset Is Nothing) Then
                    Me._locationCollectionViaAsset.Clear()
                End If
                ' The flag is written after the test so the old value can still be compared.
                ' Assigning True here loads nothing; it only records the state.
                Me._alreadyFetchedLocationCollectionViaAsset = value
            End Set
        End Property

        ''' <summary>
        ''' This has the same shape as LocationCollectionViaAsset. The value comes from
        ''' GetMultiManufacturerCollectionViaAsset(False), and the two flags after it pair with the
        ''' field _manufacturerCollectionViaAsset.
        ''' </summary>
        Public Overridable ReadOnly Property ManufacturerCollectionViaAsset() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
            Get
                Return GetMultiManufacturerCollectionViaAsset(False)
            End Get
        End Property
        ''' <summary>
        ''' This is an independent switch for the manufacturer collection. Changing it leaves every
        ''' other collection's flags alone.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchManufacturerCollectionViaAsset() As Boolean
            Get
                Return Me._alwaysFetchManufacturerCollectionViaAsset
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchManufacturerCollectionViaAsset = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedManufacturerCollectionViaAsset() As Boolean
            Get
                Return Me._alreadyFetchedManufacturerCollectionViaAsset
            End Get
            Set(ByVal value As Boolean)
                ' The Nothing check matters. If the collection was never created, lowering the
                ' flag must not call Clear on Nothing, which would raise a NullReferenceException.
                ' In that case only the flag changes.
                If Me._alreadyFetchedManufacturerCollectionViaAsset AndAlso Not value AndAlso (Not Me._manufacturerCollectionViaAsset Is Nothing) Then
                    Me._manufacturerCollectionViaAsset.Clear()
                End If
                Me._alreadyFetchedManufacturerCollectionViaAsset = value
            End Set
        End Property

        ''' <summary>
        ''' This is one of two PaymentTypeCollection properties. This one has its own getter, field
        ''' and flags, so resetting the payment-voucher variant below does not touch it.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorReceiptVoucher() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Clearing here empties only _paymentTypeCollectionViaVendorReceiptVoucher, even
                ' though the payment-voucher property holds the same collection type.
                If Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (Not Me._paymentTypeCollectionViaVendorReceiptVoucher Is Nothing) Then
                    Me._paymentTypeCollectionViaVendorReceiptVoucher.Clear()
                End If
                Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = value
            End Set
        End Property

        ''' <summary>
        ''' This is the payment-voucher counterpart of the property above, backed by
        ''' _paymentTypeCollectionViaVendorPaymentVoucher and served by
        ''' GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False).
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorPaymentVoucher() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' AndAlso short-circuits: when the flag is already False, neither the new value
                ' nor the field is examined and no clear occurs.
                If Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not Me._paymentTypeCollectionViaVendorPaymentVoucher Is Nothing) Then
                    Me._paymentTypeCollectionViaVendorPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>
        ''' Purchases are returned through GetMultiPurchaseCollectionViaPurchaseCost(False). The
        ''' getter takes no argument, so callers cannot request anything different from this
        ''' property.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseCollectionViaPurchaseCost() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
            Get
                Return GetMultiPurchaseCollectionViaPurchaseCost(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPurchaseCollectionViaPurchaseCost() As Boolean
            Get
                Return Me._alwaysFetchPurchaseCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchPurchaseCollectionViaPurchaseCost = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedPurchaseCollectionViaPurchaseCost() As Boolean
            Get
                Return Me._alreadyFetchedPurchaseCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                ' Setting the flag to False resets the cached purchases so that their contents no
                ' longer count as fetched. Setting it to True afterwards does not repopulate them
                ' here.
                If Me._alreadyFetchedPurchaseCollectionViaPurchaseCost AndAlso Not value AndAlso (Not Me._purchaseCollectionViaPurchaseCost Is Nothing) Then
                    Me._purchaseCollectionViaPurchaseCost.Clear()
                End If
                Me._alreadyFetchedPurchaseCollectionViaPurchaseCost = value
            End Set
        End Property

        ''' <summary>
        ''' This uses the same field-and-flag pattern as the other collections, over
        ''' _purchaseCostTypeCollectionViaPurchaseCost.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseCostTypeCollectionViaPurchaseCost() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
            Get
                Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPurchaseCostTypeCollectionViaPurchaseCost() As Boolean
            Get
                Return Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost() As Boolean
            Get
                Return Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                ' The rule matches the other collections: only the True-to-False change with a
                ' non-Nothing field clears the list. The trailing assignment then runs in every
                ' case.
                If Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost AndAlso Not value AndAlso (Not Me._purchaseCostTypeCollectionViaPurchaseCost Is Nothing) Then
                    Me._purchaseCostTypeCollectionViaPurchaseCost.Clear()
                End If
                Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = value
            End Set
        End Property

        ''' <summary>
        ''' This is the first of four WarehouseCollection properties. Each has its own getter
        ''' method, backing field and pair of flags, so they are cached and reset independently.
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaPurchaseOrder() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaPurchaseOrder(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaPurchaseOrder() As Boolean
            Get
                Return Me._alwaysFetchWarehouseCollectionViaPurchaseOrder
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchWarehouseCollectionViaPurchaseOrder = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaPurchaseOrder() As Boolean
            Get
                Return Me._alreadyFetchedWarehouseCollectionViaPurchaseOrder
            End Get
            Set(ByVal value As Boolean)
                ' This affects only the purchase-order warehouse cache. The three other warehouse
                ' collections keep their contents.
                If Me._alreadyFetchedWarehouseCollectionViaPurchaseOrder AndAlso Not value AndAlso (Not Me._warehouseCollectionViaPurchaseOrder Is Nothing) Then
                    Me._warehouseCollectionViaPurchaseOrder.Clear()
                End If
                Me._alreadyFetchedWarehouseCollectionViaPurchaseOrder = value
            End Set
        End Property

        ''' <summary>
        ''' The purchase-return warehouses come from
        ''' GetMultiWarehouseCollectionViaPurchaseReturn(False).
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaPurchaseReturn() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaPurchaseReturn(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaPurchaseReturn() As Boolean
            Get
                Return Me._alwaysFetchWarehouseCollectionViaPurchaseReturn
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchWarehouseCollectionViaPurchaseReturn = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaPurchaseReturn() As Boolean
            Get
                Return Me._alreadyFetchedWarehouseCollectionViaPurchaseReturn
            End Get
            Set(ByVal value As Boolean)
                ' This is the same guarded clear, applied to
                ' _warehouseCollectionViaPurchaseReturn.
                If Me._alreadyFetchedWarehouseCollectionViaPurchaseReturn AndAlso Not value AndAlso (Not Me._warehouseCollectionViaPurchaseReturn Is Nothing) Then
                    Me._warehouseCollectionViaPurchaseReturn.Clear()
                End If
                Me._alreadyFetchedWarehouseCollectionViaPurchaseReturn = value
            End Set
        End Property

        ''' <summary>
        ''' The purchase warehouses come from GetMultiWarehouseCollectionViaPurchase(False).
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaPurchase() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaPurchase(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaPurchase() As Boolean
            Get
                Return Me._alwaysFetchWarehouseCollectionViaPurchase
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchWarehouseCollectionViaPurchase = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaPurchase() As Boolean
            Get
                Return Me._alreadyFetchedWarehouseCollectionViaPurchase
            End Get
            Set(ByVal value As Boolean)
                ' This is the same guarded clear, applied to _warehouseCollectionViaPurchase.
                If Me._alreadyFetchedWarehouseCollectionViaPurchase AndAlso Not value AndAlso (Not Me._warehouseCollectionViaPurchase Is Nothing) Then
                    Me._warehouseCollectionViaPurchase.Clear()
                End If
                Me._alreadyFetchedWarehouseCollectionViaPurchase = value
            End Set
        End Property

        ''' <summary>
        ''' The asset-purchase warehouses are the last collection in this region. The value comes
        ''' from GetMultiWarehouseCollectionViaAssetPurchase(False).
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaAssetPurchase() As Global.LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaAssetPurchase(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaAssetPurchase() As Boolean
            Get
                Return Me._alwaysFetchWarehouseCollectionViaAssetPurchase
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchWarehouseCollectionViaAssetPurchase = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaAssetPurchase() As Boolean
            Get
                Return Me._alreadyFetchedWarehouseCollectionViaAssetPurchase
            End Get
            Set(ByVal value As Boolean)
                ' This is the same guarded clear, applied to _warehouseCollectionViaAssetPurchase.
                If Me._alreadyFetchedWarehouseCollectionViaAssetPurchase AndAlso Not value AndAlso (Not Me._warehouseCollectionViaAssetPurchase Is Nothing) Then
                    Me._warehouseCollectionViaAssetPurchase.Clear()
                End If
                Me._alreadyFetchedWarehouseCollectionViaAssetPurchase = value
            End Set
        End Property

#End Region

#Region "RelationClass properties"
        ''' <summary>
        ''' Reading returns GetSingleAccount(False). Writing never assigns _account directly. Any
        ''' change to the field has to come from SetupSyncAccount or from the relation calls made on
        ''' the Account side.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property Account() As AccountEntity
            Get
                Return GetSingleAccount(False)
            End Get
            Set(ByVal value As AccountEntity)
                ' During deserialization the value goes straight to SetupSyncAccount, skipping the
                ' SetRelatedEntity and UnsetRelatedEntity round trip used the rest of the time.
                If MyBase.IsDeserializing Then
                    SetupSyncAccount(value)
                Else
                    ' Assigning Nothing asks the current account, if any, to unset this vendor.
                    ' When no account is held, the assignment does nothing.
                    If value Is Nothing Then
                        If Not Me._account Is Nothing Then
                            Me._account.UnsetRelatedEntity(Me, "Vendor")
                        End If
                    Else
                        ' This is a reference comparison. Assigning the instance already held is a
                        ' no-op, so the relation is not set up a second time.
                        If Not Me._account Is value Then
                            ' The call goes through the IEntity interface on the new account.
                            ' "Vendor" is passed as the name under which this entity is attached
                            ' to it.
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Vendor")
                        End If
                    End If
                End If
            End Set
        End Property
        ''' <summary>
        ''' This is a stored switch for the account reference, with no side effects in this file.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAccount() As Boolean
            Get
                Return Me._alwaysFetchAccount
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchAccount = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedAccount() As Boolean
            Get
                Return Me._alreadyFetchedAccount
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the collections, the single reference is dropped by setting the field to
                ' Nothing. It is not cleared, and UnsetRelatedEntity is not called, so the shown
                ' code sends no notification to the account side.
                If Me._alreadyFetchedAccount AndAlso Not value Then
                    Me._account = Nothing
                End If
                Me._alreadyFetchedAccount = value
            End Set
        End Property
        ''' <summary>
        ''' This is a stored flag only; nothing in this file reads it.
        ''' </summary>
        <Browsable(False)> _
        Public Property AccountReturnsNewIfNotFound() As Boolean
            Get
                Return Me._accountReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                Me._accountReturnsNewIfNotFound = value
            End Set
        End Property

        ''' <summary>
        ''' This mirrors Account for the currency reference: the getter calls
        ''' GetSingleCurrency(False), and the setter routes through the currency entity or
        ''' SetupSyncCurrency.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property Currency() As CurrencyEntity
            Get
                Return GetSingleCurrency(False)
            End Get
            Set(ByVal value As CurrencyEntity)
                ' The deserialization path hands the value to SetupSyncCurrency unchanged,
                ' including Nothing.
                If MyBase.IsDeserializing Then
                    SetupSyncCurrency(value)
                Else
                    ' When Nothing is assigned and a currency is held, that currency unsets its
                    ' "Vendor" relation to this entity.
                    If value Is Nothing Then
                        If Not Me._currency Is Nothing Then
                            Me._currency.UnsetRelatedEntity(Me, "Vendor")
                        End If
                    Else
                        ' Reassigning the same currency instance is skipped. A different instance
                        ' asks that instance to relate itself to this vendor.
                        If Not Me._currency Is value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Vendor")
                        End If
                    End If
                End If
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrency() As Boolean
            Get
                Return Me._alwaysFetchCurrency
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCurrency = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrency() As Boolean
            Get
                Return Me._alreadyFetchedCurrency
            End Get
            Set(ByVal value As Boolean)
                ' On a True-to-False change the currency reference is released by setting the
                ' field to Nothing. In every other case the field is left as is.
                If Me._alreadyFetchedCurrency AndAlso Not value Then
                    Me._currency = Nothing
                End If
                Me._alreadyFetchedCurrency = value
            End Set
        End Property
        ''' <summary>
        ''' This is kept alongside the other currency flags and does nothing when set.
        ''' </summary>
        <Browsable(False)> _
        Public Property CurrencyReturnsNewIfNotFound() As Boolean
            Get
                Return Me._currencyReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                Me._currencyReturnsNewIfNotFound = value
            End Set
        End Property

#End Region

#Region "Inheritance information"
        ''' <summary>
        ''' The value None reports that this entity takes part in no inheritance hierarchy. It is
        ''' excluded from XmlSerializer output and hidden from designers.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>
        ''' This is consistent with the hierarchy value above: the entity is never treated as a
        ''' subtype.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The EntityType.VendorEntity enum member is converted to its Integer value with CInt.
        ''' </summary>
        <XmlIgnore(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(EntityType.VendorEntity)
            End Get
        End Property
#End Region

#Region "Member names"
        ''' <summary>
        ''' NotInheritable, together with the private constructor below, keeps this as a holder of
        ''' shared strings only. Each field's value equals its own name, so callers can refer to
        ''' members without typing string literals.
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings match the Account and Currency property names. The relation name
            ''' "Vendor" used by the setters is not one of these entries.
            ''' </summary>
            Public Shared ReadOnly Account As String = "Account"
            Public Shared ReadOnly Currency As String = "Currency"
            ''' <summary>
            ''' This and the names after it are listed here as strings.
            ''' </summary>
            Public Shared ReadOnly Asset As String = "Asset"
            Public Shared ReadOnly AssetPurchase As String = "AssetPurchase"
            Public Shared ReadOnly Purchase As String = "Purchase"
            Public Shared ReadOnly PurchaseCost As String = "PurchaseCost"
            Public Shared ReadOnly PurchaseOrder As String = "PurchaseOrder"
            Public Shared ReadOnly PurchaseReturn As String = "PurchaseReturn"
            Public Shared ReadOnly RequestForProposal As String = "RequestForProposal"
            Public Shared ReadOnly ServicePurchase As String = "ServicePurchase"
            Public Shared ReadOnly VendorCreditMemo As String = "VendorCreditMemo"
            Public Shared ReadOnly VendorDebitMemo As String = "VendorDebitMemo"
            Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"
            Public Shared ReadOnly VendorReceiptVoucher As String = "VendorReceiptVoucher"
            Public Shared ReadOnly AccountChequeCollectionViaVendorPaymentVoucher As String = "AccountChequeCollectionViaVendorPaymentVoucher"
            Public Shared ReadOnly AssetStatusCollectionViaAsset As String = "AssetStatusCollectionViaAsset"
            Public Shared ReadOnly AssetTypeCollectionViaAsset As String = "AssetTypeCollectionViaAsset"
            Public Shared ReadOnly BankCollectionViaVendorReceiptVoucher As String = "BankCollectionViaVendorReceiptVoucher"
            Public Shared ReadOnly BankCollectionViaVendorPaymentVoucher As String = "BankCollectionViaVendorPaymentVoucher"
            Public Shared ReadOnly BankAccountCollectionViaVendorPaymentVoucher As String = "BankAccountCollectionViaVendorPaymentVoucher"
            Public Shared ReadOnly BankAccountCollectionViaVendorReceiptVoucher As String = "BankAccountCollectionViaVendorReceiptVoucher"
            Public Shared ReadOnly CashAccountCollectionViaVendorReceiptVoucher As String = "CashAccountCollectionViaVendorReceiptVoucher"
            Public Shared ReadOnly CashAccountCollectionViaVendorPaymentVoucher As String = "CashAccountCollectionViaVendorPaymentVoucher"
            Public Shared ReadOnly CreditMemoPurposeCollectionViaVendorCreditMemo As String = "CreditMemoPurposeCollectionViaVendorCreditMemo"
            Public Shared ReadOnly CurrencyCollectionViaPurchaseReturn As String = "CurrencyCollectionViaPurchaseReturn"
            Public Shared ReadOnly CurrencyCollectionViaServicePurchase As String = "CurrencyCollectionViaServicePurchase"
            Public Shared ReadOnly CurrencyCollectionViaPurchase As String = "CurrencyCollectionViaPurchase"
            Public Shared ReadOnly CurrencyCollectionViaPurchaseCost As String = "CurrencyCollectionViaPurchaseCost"
            Public Shared ReadOnly CurrencyCollectionViaAssetPurchase As String = "CurrencyCollectionViaAssetPurchase"
            Public Shared ReadOnly CurrencyCollectionViaPurchaseOrder As String = "CurrencyCollectionViaPurchaseOrder"
            Public Shared ReadOnly DebitMemoPurposeCollectionViaVendorDebitMemo As String = "DebitMemoPurposeCollectionViaVendorDebitMemo"
            ''' <summary>
            ''' This string equals the name of the LocationCollectionViaAsset property defined
            ''' above. The collection names from here down to WarehouseCollectionViaAssetPurchase
            ''' likewise equal property names in this file.
            ''' </summary>
            Public Shared ReadOnly LocationCollectionViaAsset As String = "LocationCollectionViaAsset"
            Public Shared ReadOnly ManufacturerCollectionViaAsset As String = "ManufacturerCollectionViaAsset"
            Public Shared ReadOnly PaymentTypeCollectionViaVendorReceiptVoucher As String = "PaymentTypeCollectionViaVendorReceiptVoucher"
            Public Shared ReadOnly PaymentTypeCollectionViaVendorPaymentVoucher As String = "PaymentTypeCollectionViaVendorPaymentVoucher"
            Public Shared ReadOnly PurchaseCollectionViaPurchaseCost As String = "PurchaseCollectionViaPurchaseCost"
            Public Shared ReadOnly PurchaseCostTypeCollectionViaPurchaseCost As String = "PurchaseCostTypeCollectionViaPurchaseCost"
            Public Shared ReadOnly WarehouseCollectionViaPurchaseOrder As String = "WarehouseCollectionViaPurchaseOrder"
            Public Shared ReadOnly WarehouseCollectionViaPurchaseReturn As String = "WarehouseCollectionViaPurchaseReturn"
            Public Shared ReadOnly WarehouseCollectionViaPurchase As String = "WarehouseCollectionViaPurchase"
            Public Shared ReadOnly WarehouseCollectionViaAssetPurchase As String = "WarehouseCollectionViaAssetPurchase"

            ''' <summary>
            ''' The private, empty constructor stops code outside this class from creating
            ''' instances, so the members are reached only through the class name.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class
#End Region

    End Class
End Namespace
