Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class CurrencyEntityBase
        Inherits CommonEntityBase

#Region "Prefetch Path Code"
        ''' <summary>Creates a prefetch path element for the related Vendor entities via Purchase.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchase() As IPrefetchPathElement
            Get
                ' The relation runs from Purchase back to this currency through StrCurrencyId.
                ' Vendor rows are reached through Purchase as a many-to-many hop, so the path
                ' element is built on this intermediate relation, not a direct Currency-to-Vendor
                ' one.
                Dim relationReverse As IEntityRelation = Relations.PurchaseEntityUsingStrCurrencyId
                ' The intermediate Purchase entity gets the alias "Purchase_" so its join can be
                ' told apart from other joins to Purchase in the same query. The start side keeps
                ' an empty alias.
                relationReverse.SetAliases(String.Empty, "Purchase_")
                ' The second entity type changes with the target collection: VendorEntity with
                ' VendorCollection, WarehouseEntity with WarehouseCollection. When copying an
                ' element, change it together with
                ' the collection. The 0 sets no cap on fetched items, and the two Nothing values
                ' pass no sorter and no extra filter. The name string is used both as the key for
                ' GetRelationsForField and as the property name, so the two must stay identical.
                Return New PrefetchPathElement(New VendorCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchase"), "VendorCollectionViaPurchase", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Vendor entities via ServicePurchase.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaServicePurchase() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.ServicePurchaseEntityUsingStrCurrencyId
                ' The alias follows the intermediate entity's name plus an underscore, as in the
                ' other elements, so each path through a different table gets its own alias.
                relationReverse.SetAliases(String.Empty, "ServicePurchase_")
                ' Same target entity type as the other Vendor elements, because only the
                ' intermediate relation differs.
                Return New PrefetchPathElement(New VendorCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaServicePurchase"), "VendorCollectionViaServicePurchase", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Vendor entities via PurchaseReturn.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseReturn() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.PurchaseReturnEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "PurchaseReturn_")
                Return New PrefetchPathElement(New VendorCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseReturn"), "VendorCollectionViaPurchaseReturn", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Vendor entities via PurchaseOrder.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseOrder() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.PurchaseOrderEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "PurchaseOrder_")
                Return New PrefetchPathElement(New VendorCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseOrder"), "VendorCollectionViaPurchaseOrder", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Vendor entities via PurchaseCost.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseCost() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.PurchaseCostEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "PurchaseCost_")
                Return New PrefetchPathElement(New VendorCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseCost"), "VendorCollectionViaPurchaseCost", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Warehouse entities via Purchase.</summary>
        Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchase() As IPrefetchPathElement
            Get
                ' This is the same relation and alias as the Vendor element through Purchase. The
                ' two elements differ only in the far-side collection, its entity type and the
                ' property name.
                Dim relationReverse As IEntityRelation = Relations.PurchaseEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "Purchase_")
                ' WarehouseEntity goes with WarehouseCollection. Copying a Vendor element here
                ' without changing it would pair a Warehouse collection with the Vendor entity type.
                Return New PrefetchPathElement(New WarehouseCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchase"), "WarehouseCollectionViaPurchase", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Warehouse entities via AssetPurchase.</summary>
        Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaAssetPurchase() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.AssetPurchaseEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "AssetPurchase_")
                Return New PrefetchPathElement(New WarehouseCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaAssetPurchase"), "WarehouseCollectionViaAssetPurchase", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Warehouse entities via PurchaseReturn.</summary>
        Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchaseReturn() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.PurchaseReturnEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "PurchaseReturn_")
                Return New PrefetchPathElement(New WarehouseCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchaseReturn"), "WarehouseCollectionViaPurchaseReturn", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates a prefetch path element for the related Warehouse entities via PurchaseOrder.</summary>
        Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchaseOrder() As IPrefetchPathElement
            Get
                Dim relationReverse As IEntityRelation = Relations.PurchaseOrderEntityUsingStrCurrencyId
                relationReverse.SetAliases(String.Empty, "PurchaseOrder_")
                Return New PrefetchPathElement(New WarehouseCollection(), relationReverse, CInt(EntityType.CurrencyEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchaseOrder"), "WarehouseCollectionViaPurchaseOrder", RelationType.ManyToMany)
            End Get
        End Property
#End Region

#Region "Class Property Declarations"
        ''' <summary>The LLBLGenProEntityName property of the Entity Currency</summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                ' This literal names the entity for the framework. It is not derived from the
                ' type, so renaming the class leaves it unchanged and the two must be kept in step
                ' by hand.
                Return "CurrencyEntity"
            End Get
        End Property

        ''' <summary>CustomProperties of this entity (hidden in the property grid)</summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' Returns the per-instance dictionary. FieldsCustomPropertiesOfType, by contrast,
                ' hands out the shared one.
                Return CustomProperties
            End Get
        End Property

        ''' <summary>FieldsCustomProperties of this entity</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' A Shared property can read only shared state, so this dictionary is one object
                ' for all currency entities. An entry added through any instance shows up in every
                ' instance.
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>FieldsCustomProperties of this entity (hidden in the property grid)</summary>
        <System.ComponentModel.BrowsableAttribute(False), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' Routes the instance override to the shared dictionary above, so every entity
                ' returns the same object here.
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the value of the field CntId.</summary>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                ' The indexes given to GetValue and SetValue are field positions, 0 to 17 in the
                ' order of these properties. A property using the wrong index reads another
                ' column's value or fails its CType cast. CntId has no setter, so callers can read
                ' it but not assign it.
                Return CType(GetValue(0, True), Integer)
            End Get
        End Property

        ''' <summary>Gets / sets the value of the field StrCurrencyId.</summary>
        Public Overridable Property StrCurrencyId() As String
            Get
                Return CType(GetValue(1, True), String)
            End Get
            Set(Value As String)
                SetValue(1, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrDescriptionEn.</summary>
        Public Overridable Property StrDescriptionEn() As String
            Get
                Return CType(GetValue(2, True), String)
            End Get
            Set(Value As String)
                SetValue(2, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrDescriptionAr.</summary>
        Public Overridable Property StrDescriptionAr() As String
            Get
                Return CType(GetValue(3, True), String)
            End Get
            Set(Value As String)
                SetValue(3, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field DblExchangeRate.</summary>
        Public Overridable Property DblExchangeRate() As Double
            Get
                ' CType turns Nothing into 0 for a Double, so 0 here cannot tell a stored zero
                ' from a missing rate.
                Return CType(GetValue(4, True), Double)
            End Get
            Set(Value As Double)
                ' Stored as Double, not Decimal. A rate of 3.75 is held exactly, but 0.1 is not,
                ' so equality tests on rates need a tolerance.
                SetValue(4, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field DblBuy.</summary>
        Public Overridable Property DblBuy() As Double
            Get
                Return CType(GetValue(5, True), Double)
            End Get
            Set(Value As Double)
                ' DblBuy and DblSell are independent fields. Nothing in either setter keeps them
                ' ordered against each other or against DblExchangeRate.
                SetValue(5, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field DblSell.</summary>
        Public Overridable Property DblSell() As Double
            Get
                Return CType(GetValue(6, True), Double)
            End Get
            Set(Value As Double)
                SetValue(6, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field DtmDate. Returns Nothing if the field is Null.</summary>
        Public Overridable Property DtmDate() As Nullable(Of DateTime)
            Get
                ' Passing False lets a NULL date come back as Nothing. With True, as the other
                ' getters use, a NULL would be turned into a default before this check could see
                ' it.
                Dim value As Object = GetValue(7, False)
                If value Is Nothing Then
                    Return Nothing
                Else
                    Return CType(value, Nullable(Of DateTime))
                End If
            End Get
            Set(Value As Nullable(Of DateTime))
                ' Assigning Nothing stores NULL. This is the only value-typed property here whose
                ' type can carry that.
                SetValue(7, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrSymbol.</summary>
        Public Overridable Property StrSymbol() As String
            Get
                Return CType(GetValue(8, True), String)
            End Get
            Set(Value As String)
                SetValue(8, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field IntDecimalDigits.</summary>
        Public Overridable Property IntDecimalDigits() As Integer
            Get
                ' A missing value reads back as 0 through CType.
                Return CType(GetValue(9, True), Integer)
            End Get
            Set(Value As Integer)
                ' No range check happens here. Negative or large counts go straight to SetValue.
                ' Math.Round(Double, Int32) throws for a digit count outside 0 to 15, so rounding
                ' code that uses this value has to cope with that.
                SetValue(9, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrMemo.</summary>
        Public Overridable Property StrMemo() As String
            Get
                Return CType(GetValue(10, True), String)
            End Get
            Set(Value As String)
                SetValue(10, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field BlnLocalCurrency.</summary>
        Public Overridable Property BlnLocalCurrency() As Boolean
            Get
                ' A missing value reads back as False, so False does not show whether the flag was
                ' ever stored.
                Return CType(GetValue(11, True), Boolean)
            End Get
            Set(Value As Boolean)
                ' Nothing in this setter stops two currencies from being flagged local at once.
                ' Any single-local-currency rule has to be kept by the callers.
                SetValue(11, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field IntSort.</summary>
        Public Overridable Property IntSort() As Integer
            Get
                Return CType(GetValue(12, True), Integer)
            End Get
            Set(Value As Integer)
                SetValue(12, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field SintRecVer.</summary>
        Public Overridable Property SintRecVer() As Short
            Get
                Return CType(GetValue(13, True), Short)
            End Get
            Set(Value As Short)
                ' Short limits the value to -32768 to 32767. Passing an Integer such as 40000
                ' throws an OverflowException in the conversion at the call, before SetValue runs.
                SetValue(13, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field DtmDateEntered.</summary>
        Public Overridable Property DtmDateEntered() As DateTime
            Get
                ' DateTime is not nullable here, so a missing value reads back as
                ' DateTime.MinValue, not Nothing.
                Return CType(GetValue(14, True), DateTime)
            End Get
            Set(Value As DateTime)
                SetValue(14, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrUserName.</summary>
        Public Overridable Property StrUserName() As String
            Get
                Return CType(GetValue(15, True), String)
            End Get
            Set(Value As String)
                SetValue(15, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrTerminalName.</summary>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(GetValue(16, True), String)
            End Get
            Set(Value As String)
                SetValue(16, Value, True)
            End Set
        End Property

        ''' <summary>Gets / sets the value of the field StrVer.</summary>
        Public Overridable Property StrVer() As String
            Get
                Return CType(GetValue(17, True), String)
            End Get
            Set(Value As String)
                SetValue(17, Value, True)
            End Set
        End Property
#End Region

#Region "Class Property Declarations - Related Entity/Collection Related Members"
        ''' <summary>Gets the collection of "AssetPurchaseEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property AssetPurchase() As AssetPurchaseCollection
            Get
                ' The AlwaysFetch and AlreadyFetched flags below belong to this getter. It passes
                ' False and leaves the reload decision to GetMultiAssetPurchase.
                Return Me.GetMultiAssetPurchase(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.AssetPurchase is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAssetPurchase() As Boolean
            Get
                Return _alwaysFetchAssetPurchase
            End Get
            Set
                ' Plain assignment with no side effect. Turning it on does not fetch, and turning
                ' it off does not clear anything already loaded.
                _alwaysFetchAssetPurchase = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.AssetPurchase has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedAssetPurchase() As Boolean
            Get
                Return _alreadyFetchedAssetPurchase
            End Get
            Set
                ' Clears only on a change from True to False while a collection exists. Setting
                ' False when already False, or setting True, leaves the contents alone. Clear
                ' empties the existing instance in place, so a reference a caller kept from
                ' AssetPurchase also turns empty.
                If _alreadyFetchedAssetPurchase AndAlso Not value AndAlso (_assetPurchase IsNot Nothing) Then
                    _assetPurchase.Clear()
                End If
                ' The flag is updated after the check because the condition reads the old value.
                ' Swapping the two lines would stop the clear from ever running.
                _alreadyFetchedAssetPurchase = value
            End Set
        End Property

        ''' <summary>Gets the collection of "BankDepositEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property BankDeposit() As BankDepositCollection
            Get
                Return Me.GetMultiBankDeposit(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.BankDeposit is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankDeposit() As Boolean
            Get
                Return _alwaysFetchBankDeposit
            End Get
            Set
                _alwaysFetchBankDeposit = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.BankDeposit has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankDeposit() As Boolean
            Get
                Return _alreadyFetchedBankDeposit
            End Get
            Set
                ' Same rule as AssetPurchase: only a True to False change clears, and the
                ' BankDeposit instance is emptied in place.
                If _alreadyFetchedBankDeposit AndAlso Not value AndAlso (_bankDeposit IsNot Nothing) Then
                    _bankDeposit.Clear()
                End If
                _alreadyFetchedBankDeposit = value
            End Set
        End Property

        ''' <summary>Gets the collection of "BankDepositCashEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property BankDepositCash() As BankDepositCashCollection
            Get
                Return Me.GetMultiBankDepositCash(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.BankDepositCash is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankDepositCash() As Boolean
            Get
                Return _alwaysFetchBankDepositCash
            End Get
            Set
                _alwaysFetchBankDepositCash = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.BankDepositCash has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankDepositCash() As Boolean
            Get
                Return _alreadyFetchedBankDepositCash
            End Get
            Set
                ' Only a True to False change empties BankDepositCash, and it keeps the same
                ' collection object.
                If _alreadyFetchedBankDepositCash AndAlso Not value AndAlso (_bankDepositCash IsNot Nothing) Then
                    _bankDepositCash.Clear()
                End If
                _alreadyFetchedBankDepositCash = value
            End Set
        End Property

        ''' <summary>Gets the collection of "CustomerCreditMemoEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property CustomerCreditMemo() As CustomerCreditMemoCollection
            Get
                Return Me.GetMultiCustomerCreditMemo(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.CustomerCreditMemo is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCreditMemo() As Boolean
            Get
                Return _alwaysFetchCustomerCreditMemo
            End Get
            Set
                _alwaysFetchCustomerCreditMemo = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.CustomerCreditMemo has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCreditMemo() As Boolean
            Get
                Return _alreadyFetchedCustomerCreditMemo
            End Get
            Set
                ' Setting this to False after a fetch empties CustomerCreditMemo in place. Setting
                ' True never fetches.
                If _alreadyFetchedCustomerCreditMemo AndAlso Not value AndAlso (_customerCreditMemo IsNot Nothing) Then
                    _customerCreditMemo.Clear()
                End If
                _alreadyFetchedCustomerCreditMemo = value
            End Set
        End Property

        ''' <summary>Gets the collection of "CustomerDebitMemoEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property CustomerDebitMemo() As CustomerDebitMemoCollection
            Get
                Return Me.GetMultiCustomerDebitMemo(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.CustomerDebitMemo is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerDebitMemo() As Boolean
            Get
                Return _alwaysFetchCustomerDebitMemo
            End Get
            Set
                _alwaysFetchCustomerDebitMemo = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.CustomerDebitMemo has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerDebitMemo() As Boolean
            Get
                Return _alreadyFetchedCustomerDebitMemo
            End Get
            Set
                ' The old flag value is read before the assignment below, so the clear happens
                ' only on a real True to False change.
                If _alreadyFetchedCustomerDebitMemo AndAlso Not value AndAlso (_customerDebitMemo IsNot Nothing) Then
                    _customerDebitMemo.Clear()
                End If
                _alreadyFetchedCustomerDebitMemo = value
            End Set
        End Property

        ''' <summary>Gets the collection of "CustomerPaymentVoucherEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property CustomerPaymentVoucher() As CustomerPaymentVoucherCollection
            Get
                Return Me.GetMultiCustomerPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.CustomerPaymentVoucher is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerPaymentVoucher
            End Get
            Set
                _alwaysFetchCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.CustomerPaymentVoucher has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerPaymentVoucher
            End Get
            Set
                ' CustomerPaymentVoucher is emptied, not replaced, so bound lists keep pointing at
                ' the now-empty instance.
                If _alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (_customerPaymentVoucher IsNot Nothing) Then
                    _customerPaymentVoucher.Clear()
                End If
                _alreadyFetchedCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets the collection of "CustomerReceiptVoucherEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property CustomerReceiptVoucher() As CustomerReceiptVoucherCollection
            Get
                Return Me.GetMultiCustomerReceiptVoucher(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.CustomerReceiptVoucher is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerReceiptVoucher
            End Get
            Set
                _alwaysFetchCustomerReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.CustomerReceiptVoucher has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerReceiptVoucher
            End Get
            Set
                ' A collection never created is skipped by the IsNot Nothing test, so resetting
                ' the flag before any access is harmless.
                If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso (_customerReceiptVoucher IsNot Nothing) Then
                    _customerReceiptVoucher.Clear()
                End If
                _alreadyFetchedCustomerReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeeAdditionEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeeAddition() As EmployeeAdditionCollection
            Get
                Return Me.GetMultiEmployeeAddition(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeAddition is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeAddition() As Boolean
            Get
                Return _alwaysFetchEmployeeAddition
            End Get
            Set
                _alwaysFetchEmployeeAddition = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeAddition has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeAddition() As Boolean
            Get
                Return _alreadyFetchedEmployeeAddition
            End Get
            Set
                ' Only a True to False change clears EmployeeAddition.
                If _alreadyFetchedEmployeeAddition AndAlso Not value AndAlso (_employeeAddition IsNot Nothing) Then
                    _employeeAddition.Clear()
                End If
                _alreadyFetchedEmployeeAddition = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeeBenefitsCalculationEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeeBenefitsCalculation() As EmployeeBenefitsCalculationCollection
            Get
                Return Me.GetMultiEmployeeBenefitsCalculation(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeBenefitsCalculation is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alwaysFetchEmployeeBenefitsCalculation
            End Get
            Set
                _alwaysFetchEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeBenefitsCalculation has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alreadyFetchedEmployeeBenefitsCalculation
            End Get
            Set
                ' Clearing here does not touch the AlwaysFetch flag, so the two settings stay
                ' independent.
                If _alreadyFetchedEmployeeBenefitsCalculation AndAlso Not value AndAlso (_employeeBenefitsCalculation IsNot Nothing) Then
                    _employeeBenefitsCalculation.Clear()
                End If
                _alreadyFetchedEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeeDeductionEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeeDeduction() As EmployeeDeductionCollection
            Get
                Return Me.GetMultiEmployeeDeduction(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeDeduction is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeDeduction() As Boolean
            Get
                Return _alwaysFetchEmployeeDeduction
            End Get
            Set
                _alwaysFetchEmployeeDeduction = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeDeduction has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeDeduction() As Boolean
            Get
                Return _alreadyFetchedEmployeeDeduction
            End Get
            Set
                ' EmployeeDeduction is emptied in place when the flag goes from True to False.
                If _alreadyFetchedEmployeeDeduction AndAlso Not value AndAlso (_employeeDeduction IsNot Nothing) Then
                    _employeeDeduction.Clear()
                End If
                _alreadyFetchedEmployeeDeduction = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeePaymentVoucherEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeePaymentVoucher() As EmployeePaymentVoucherCollection
            Get
                Return Me.GetMultiEmployeePaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeePaymentVoucher is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeePaymentVoucher
            End Get
            Set
                _alwaysFetchEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeePaymentVoucher has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeePaymentVoucher
            End Get
            Set
                ' Only a True to False change clears EmployeePaymentVoucher.
                If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso (_employeePaymentVoucher IsNot Nothing) Then
                    _employeePaymentVoucher.Clear()
                End If
                _alreadyFetchedEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeeReceiptVoucherEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeeReceiptVoucher() As EmployeeReceiptVoucherCollection
            Get
                Return Me.GetMultiEmployeeReceiptVoucher(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeReceiptVoucher is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeeReceiptVoucher
            End Get
            Set
                _alwaysFetchEmployeeReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeReceiptVoucher has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeeReceiptVoucher
            End Get
            Set
                ' EmployeeReceiptVoucher keeps its instance. Only its items are removed.
                If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso (_employeeReceiptVoucher IsNot Nothing) Then
                    _employeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedEmployeeReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Gets the collection of "EmployeeSalaryDetailEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property EmployeeSalaryDetail() As EmployeeSalaryDetailCollection
            Get
                Return Me.GetMultiEmployeeSalaryDetail(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeSalaryDetail is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeSalaryDetail
            End Get
            Set
                _alwaysFetchEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.EmployeeSalaryDetail has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeSalaryDetail
            End Get
            Set
                ' Only a True to False change clears EmployeeSalaryDetail.
                If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso (_employeeSalaryDetail IsNot Nothing) Then
                    _employeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Gets the collection of "JournalEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property Journal() As JournalCollection
            Get
                Return Me.GetMultiJournal(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.Journal is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchJournal() As Boolean
            Get
                Return _alwaysFetchJournal
            End Get
            Set
                _alwaysFetchJournal = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.Journal has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedJournal() As Boolean
            Get
                Return _alreadyFetchedJournal
            End Get
            Set
                ' Journal entries are cleared in memory only. Nothing here deletes rows.
                If _alreadyFetchedJournal AndAlso Not value AndAlso (_journal IsNot Nothing) Then
                    _journal.Clear()
                End If
                _alreadyFetchedJournal = value
            End Set
        End Property

        ''' <summary>Gets the collection of "MiscellaneousPaymentEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property MiscellaneousPayment() As MiscellaneousPaymentCollection
            Get
                Return Me.GetMultiMiscellaneousPayment(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.MiscellaneousPayment is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchMiscellaneousPayment() As Boolean
            Get
                Return _alwaysFetchMiscellaneousPayment
            End Get
            Set
                _alwaysFetchMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.MiscellaneousPayment has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedMiscellaneousPayment
            End Get
            Set
                ' Only a True to False change clears MiscellaneousPayment.
                If _alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso (_miscellaneousPayment IsNot Nothing) Then
                    _miscellaneousPayment.Clear()
                End If
                _alreadyFetchedMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Gets the collection of "MiscellaneousRevenueEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property MiscellaneousRevenue() As MiscellaneousRevenueCollection
            Get
                Return Me.GetMultiMiscellaneousRevenue(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.MiscellaneousRevenue is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
            Get
                Return _alwaysFetchMiscellaneousRevenue
            End Get
            Set
                _alwaysFetchMiscellaneousRevenue = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.MiscellaneousRevenue has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
            Get
                Return _alreadyFetchedMiscellaneousRevenue
            End Get
            Set
                ' Only a True to False change clears MiscellaneousRevenue.
                If _alreadyFetchedMiscellaneousRevenue AndAlso Not value AndAlso (_miscellaneousRevenue IsNot Nothing) Then
                    _miscellaneousRevenue.Clear()
                End If
                _alreadyFetchedMiscellaneousRevenue = value
            End Set
        End Property

        ''' <summary>Gets the collection of "PaymentVoucherEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property PaymentVoucher() As PaymentVoucherCollection
            Get
                Return Me.GetMultiPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.PaymentVoucher is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchPaymentVoucher
            End Get
            Set
                _alwaysFetchPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets / sets whether Me.PaymentVoucher has already been fetched. Setting it to false clears a fetched collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentVoucher
            End Get
            Set
                ' PaymentVoucher is emptied in place when the flag goes from True to False.
                If _alreadyFetchedPaymentVoucher AndAlso Not value AndAlso (_paymentVoucher IsNot Nothing) Then
                    _paymentVoucher.Clear()
                End If
                _alreadyFetchedPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Gets the collection of "PurchaseEntity" entities related to this entity.</summary>
        Public Overridable ReadOnly Property Purchase() As PurchaseCollection
            Get
                Return Me.GetMultiPurchase(False)
            End Get
        End Property

        ''' <summary>Gets / sets whether Me.Purchase is always refetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchPurchase() As Boolean
            Get
                Return _alwaysFetchPurchase
            End Get
            Set
                ' Like the other AlwaysFetch setters, this only stores the flag and neither
                ' fetches nor clears Purchase.
                _alwaysFetchPurchase = value
            End Set
        End Property
#End Region

    End Class
End Namespace
