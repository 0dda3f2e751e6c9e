' Builds the in-memory state of a customer entity and loads it by customer id. InitClassFetch
' drives the load. It runs the init hooks, sets the validator, and creates every related
' collection with cleared flags in InitClassMembers. It then builds a fresh field set and calls
' Fetch, which writes the id into the StrCustomerId field and asks the customer DAO to load the
' row. GetRelatedData exposes the same collection fields and the single Account reference by name.
' SetupSyncAccount and DesetupSyncAccount attach and detach that Account reference, sharing one
' no-op change handler. Per-field custom property tables are built once per class and shared by
' every instance.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Collections.Generic
Imports System.ComponentModel

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
    Partial Public MustInherit Class CustomerEntityBase
        Inherits CommonEntityBase


        ''' <summary>
        ''' Builds a new name-to-object map on each call, from the fields as they are at that
        ''' moment, so later changes to the entity do not show in a map already returned. Values are
        ''' the live collection objects, not copies. The Account entry holds Nothing when no account
        ''' is attached, because InitClassMembers starts _account at Nothing.
        ''' </summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' Dictionary.Add throws on a repeated key, so every key added below must stay
            ' distinct; adding a relation under an existing name would fail at run time rather
            ' than overwrite.
            Dim toReturn As New Dictionary(Of String, Object)()
            ' The single-entity relation comes first; the entries after it are collections, which
            ' InitClassMembers always creates, so after initialization their values are non-null.
            toReturn.Add("Account", _account)
            toReturn.Add("CustomerAssetSale", _customerAssetSale)
            toReturn.Add("CustomerCreditMemo", _customerCreditMemo)
            toReturn.Add("CustomerDebitMemo", _customerDebitMemo)
            toReturn.Add("CustomerDeliveryNote", _customerDeliveryNote)
            toReturn.Add("CustomerPaymentVoucher", _customerPaymentVoucher)
            toReturn.Add("CustomerQuotation", _customerQuotation)
            toReturn.Add("CustomerReceiptVoucher", _customerReceiptVoucher)
            toReturn.Add("CustomerReturn", _customerReturn)
            toReturn.Add("CustomerSale", _customerSale)
            toReturn.Add("CustomerServiceSale", _customerServiceSale)
            toReturn.Add("Pos", _pos)
            ' From here on the keys name collections reached through an intermediate table, such
            ' as account cheques through customer payment vouchers, rather than collections that
            ' point directly at this customer.
            toReturn.Add("AccountChequeCollectionViaCustomerPaymentVoucher", _accountChequeCollectionViaCustomerPaymentVoucher)
            toReturn.Add("BankCollectionViaCustomerReceiptVoucher", _bankCollectionViaCustomerReceiptVoucher)
            toReturn.Add("BankAccountCollectionViaCustomerReceiptVoucher", _bankAccountCollectionViaCustomerReceiptVoucher)
            toReturn.Add("BankAccountCollectionViaCustomerPaymentVoucher", _bankAccountCollectionViaCustomerPaymentVoucher)
            toReturn.Add("CashAccountCollectionViaCustomerAssetSale", _cashAccountCollectionViaCustomerAssetSale)
            toReturn.Add("CashAccountCollectionViaCustomerServiceSale", _cashAccountCollectionViaCustomerServiceSale)
            toReturn.Add("CashAccountCollectionViaCustomerReceiptVoucher", _cashAccountCollectionViaCustomerReceiptVoucher)
            toReturn.Add("CashAccountCollectionViaCustomerSale", _cashAccountCollectionViaCustomerSale)
            toReturn.Add("CashAccountCollectionViaCustomerPaymentVoucher", _cashAccountCollectionViaCustomerPaymentVoucher)
            toReturn.Add("CreditMemoPurposeCollectionViaCustomerCreditMemo", _creditMemoPurposeCollectionViaCustomerCreditMemo)
            toReturn.Add("CurrencyCollectionViaCustomerReceiptVoucher", _currencyCollectionViaCustomerReceiptVoucher)
            toReturn.Add("CurrencyCollectionViaCustomerCreditMemo", _currencyCollectionViaCustomerCreditMemo)
            toReturn.Add("CurrencyCollectionViaCustomerDebitMemo", _currencyCollectionViaCustomerDebitMemo)
            toReturn.Add("CurrencyCollectionViaCustomerPaymentVoucher", _currencyCollectionViaCustomerPaymentVoucher)
            toReturn.Add("DebitMemoPurposeCollectionViaCustomerDebitMemo", _debitMemoPurposeCollectionViaCustomerDebitMemo)
            toReturn.Add("EmployeeCollectionViaCustomerSale", _employeeCollectionViaCustomerSale)
            toReturn.Add("EmployeeCollectionViaCustomerServiceSale", _employeeCollectionViaCustomerServiceSale)
            toReturn.Add("EmployeeCollectionViaCustomerQuotation", _employeeCollectionViaCustomerQuotation)
            toReturn.Add("EmployeeCollectionViaCustomerAssetSale", _employeeCollectionViaCustomerAssetSale)
            toReturn.Add("PaymentTypeCollectionViaCustomerReceiptVoucher", _paymentTypeCollectionViaCustomerReceiptVoucher)
            toReturn.Add("PaymentTypeCollectionViaCustomerPaymentVoucher", _paymentTypeCollectionViaCustomerPaymentVoucher)
            toReturn.Add("WarehouseCollectionViaCustomerAssetSale", _warehouseCollectionViaCustomerAssetSale)
            toReturn.Add("WarehouseCollectionViaPos", _warehouseCollectionViaPos)
            toReturn.Add("WarehouseCollectionViaCustomerSale", _warehouseCollectionViaCustomerSale)
            toReturn.Add("WarehouseCollectionViaCustomerReturn", _warehouseCollectionViaCustomerReturn)
            toReturn.Add("WarehouseCollectionViaCustomerQuotation", _warehouseCollectionViaCustomerQuotation)
            toReturn.Add("WarehouseCollectionViaCustomerDeliveryNote", _warehouseCollectionViaCustomerDeliveryNote)
            ' The caller owns the returned dictionary; replacing an entry in it does not touch
            ' this entity's fields.
            Return toReturn
        End Function


        ''' <summary>
        ''' Entry point for loading a customer by key. The order matters: the hooks bracket the
        ''' whole sequence, members and fields must exist before Fetch touches them, and IsNew is
        ''' decided only after the fetch result is known.
        ''' </summary>
        Protected Overridable Sub InitClassFetch(ByVal strCustomerId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            ' Runs before the validator or any member is set, so an override of this hook sees an
            ' entity whose collections and fields are not yet initialized.
            OnInitializing()
            Me.Validator = validator
            ' Creates the related collections before the fetch, so a prefetch path passed in has
            ' non-null collection fields to work with and no loaded-state flags carry over.
            InitClassMembers()
            ' Must precede Fetch, which writes the key into
            ' Fields(CustomerFieldIndex.StrCustomerId); calling Fetch first would index a field
            ' set not created by this sequence.
            Me.Fields = CreateFields()
            ' fetch object 
            Dim result As Boolean = Fetch(strCustomerId, prefetchPathToUse, Nothing, Nothing)
            '  mark object as IsNew or not
            Me.IsNew = Not result
            ' Reached only when Fetch returns normally; if FetchExisting throws, the exception
            ' passes through Fetch's Finally and this hook and the IsNew assignment are skipped.
            OnInitialized()
        End Sub


        ''' <summary>
        ''' Resets every relation member to a known empty state. Each block creates a collection
        ''' through its entity factory and clears its always-fetch and already-fetched flags. The
        ''' collections that point directly at this customer are also bound to it as their
        ''' containing entity.
        ''' </summary>
        Private Sub InitClassMembers()
            ' Each collection gets its own factory instance, which tells the collection what
            ' entity type to create when it is filled.
            _customerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(New CustomerAssetSaleEntityFactory())
            ' Binds the collection to this entity under the name "Customer", the navigator name on
            ' the child side, so the collection knows which entity owns it.
            _customerAssetSale.SetContainingEntityInfo(Me, "Customer")
            ' Both flags start False on every collection, so a freshly initialized instance
            ' reports nothing as loaded and nothing as force-reloaded.
            _alwaysFetchCustomerAssetSale = False
            _alreadyFetchedCustomerAssetSale = False

            _customerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection(New CustomerCreditMemoEntityFactory())
            _customerCreditMemo.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerCreditMemo = False
            _alreadyFetchedCustomerCreditMemo = False

            _customerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection(New CustomerDebitMemoEntityFactory())
            _customerDebitMemo.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerDebitMemo = False
            _alreadyFetchedCustomerDebitMemo = False

            _customerDeliveryNote = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection(New CustomerDeliveryNoteEntityFactory())
            _customerDeliveryNote.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerDeliveryNote = False
            _alreadyFetchedCustomerDeliveryNote = False

            _customerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection(New CustomerPaymentVoucherEntityFactory())
            _customerPaymentVoucher.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerPaymentVoucher = False
            _alreadyFetchedCustomerPaymentVoucher = False

            _customerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection(New CustomerQuotationEntityFactory())
            _customerQuotation.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerQuotation = False
            _alreadyFetchedCustomerQuotation = False

            _customerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection(New CustomerReceiptVoucherEntityFactory())
            _customerReceiptVoucher.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerReceiptVoucher = False
            _alreadyFetchedCustomerReceiptVoucher = False

            _customerReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection(New CustomerReturnEntityFactory())
            _customerReturn.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerReturn = False
            _alreadyFetchedCustomerReturn = False

            _customerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection(New CustomerSaleEntityFactory())
            _customerSale.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerSale = False
            _alreadyFetchedCustomerSale = False

            _customerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection(New CustomerServiceSaleEntityFactory())
            _customerServiceSale.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchCustomerServiceSale = False
            _alreadyFetchedCustomerServiceSale = False

            ' Pos is the last directly related collection bound to this entity; the collections
            ' from here on are never given a containing entity.
            _pos = New LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection(New PosEntityFactory())
            _pos.SetContainingEntityInfo(Me, "Customer")
            _alwaysFetchPos = False
            _alreadyFetchedPos = False
            ' Collections named "...Via..." reach their entities through another table. They get
            ' only a factory and cleared flags, with no SetContainingEntityInfo call, unlike the
            ' direct collections above.
            _accountChequeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New AccountChequeEntityFactory())
            _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = False
            _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = False
            _bankCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New BankEntityFactory())
            _alwaysFetchBankCollectionViaCustomerReceiptVoucher = False
            _alreadyFetchedBankCollectionViaCustomerReceiptVoucher = False
            _bankAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New BankAccountEntityFactory())
            _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = False
            _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = False
            ' Two collections can hold the same entity type through different paths, as the bank
            ' account collections via receipt and payment vouchers do. Each gets its own instance
            ' so their contents never mix.
            _bankAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New BankAccountEntityFactory())
            _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = False
            _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = False
            _cashAccountCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New CashAccountEntityFactory())
            _alwaysFetchCashAccountCollectionViaCustomerAssetSale = False
            _alreadyFetchedCashAccountCollectionViaCustomerAssetSale = False
            _cashAccountCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New CashAccountEntityFactory())
            _alwaysFetchCashAccountCollectionViaCustomerServiceSale = False
            _alreadyFetchedCashAccountCollectionViaCustomerServiceSale = False
            _cashAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New CashAccountEntityFactory())
            _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = False
            _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = False
            _cashAccountCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New CashAccountEntityFactory())
            _alwaysFetchCashAccountCollectionViaCustomerSale = False
            _alreadyFetchedCashAccountCollectionViaCustomerSale = False
            _cashAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New CashAccountEntityFactory())
            _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = False
            _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = False
            _creditMemoPurposeCollectionViaCustomerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection(New CreditMemoPurposeEntityFactory())
            _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = False
            _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = False
            _currencyCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = False
            _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = False
            _currencyCollectionViaCustomerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaCustomerCreditMemo = False
            _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = False
            _currencyCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaCustomerDebitMemo = False
            _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = False
            _currencyCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = False
            _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = False
            _debitMemoPurposeCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection(New DebitMemoPurposeEntityFactory())
            _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = False
            _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = False
            _employeeCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New EmployeeEntityFactory())
            _alwaysFetchEmployeeCollectionViaCustomerSale = False
            _alreadyFetchedEmployeeCollectionViaCustomerSale = False
            _employeeCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New EmployeeEntityFactory())
            _alwaysFetchEmployeeCollectionViaCustomerServiceSale = False
            _alreadyFetchedEmployeeCollectionViaCustomerServiceSale = False
            _employeeCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New EmployeeEntityFactory())
            _alwaysFetchEmployeeCollectionViaCustomerQuotation = False
            _alreadyFetchedEmployeeCollectionViaCustomerQuotation = False
            _employeeCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New EmployeeEntityFactory())
            _alwaysFetchEmployeeCollectionViaCustomerAssetSale = False
            _alreadyFetchedEmployeeCollectionViaCustomerAssetSale = False
            _paymentTypeCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New PaymentTypeEntityFactory())
            _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = False
            _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = False
            _paymentTypeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New PaymentTypeEntityFactory())
            _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = False
            _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = False
            _warehouseCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaCustomerAssetSale = False
            _alreadyFetchedWarehouseCollectionViaCustomerAssetSale = False
            _warehouseCollectionViaPos = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaPos = False
            _alreadyFetchedWarehouseCollectionViaPos = False
            _warehouseCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaCustomerSale = False
            _alreadyFetchedWarehouseCollectionViaCustomerSale = False
            _warehouseCollectionViaCustomerReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaCustomerReturn = False
            _alreadyFetchedWarehouseCollectionViaCustomerReturn = False
            _warehouseCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaCustomerQuotation = False
            _alreadyFetchedWarehouseCollectionViaCustomerQuotation = False
            _warehouseCollectionViaCustomerDeliveryNote = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New WarehouseEntityFactory())
            _alwaysFetchWarehouseCollectionViaCustomerDeliveryNote = False
            _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = False
            ' Account is a single reference rather than a collection, so it starts as Nothing
            ' instead of an empty object; SetupSyncAccount is the method that later assigns it.
            _account = Nothing
            ' This flag is the only one set to True in the whole method; every always-fetch and
            ' already-fetched flag above and below is False.
            _accountReturnsNewIfNotFound = True
            _alwaysFetchAccount = False
            _alreadyFetchedAccount = False


            ' Runs only after every member is assigned, so anything it injects sees complete
            ' collections and cannot have its work overwritten by the resets above.
            PerformDependencyInjection()

            ' The last step, so an override of this hook can rely on every collection, flag and
            ' injected dependency already being in place.
            OnInitClassMembersComplete()
        End Sub


        ''' <summary>
        ''' Shared setup, so the tables it builds are class-level and common to all customer
        ''' instances. Calling it again replaces both dictionaries with new empty ones, dropping
        ''' anything stored in them.
        ''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Class-level custom properties start empty; this method adds nothing to them.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            ' This one variable is reassigned before every Add, so each field name gets its own
            ' dictionary instance; adding the same instance twice would make the fields share one
            ' table.
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            ' Keys are the entity's field names. Each maps to an empty table, and a repeated name
            ' would make Add throw ArgumentException.
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrContactName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAddress", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrPobox", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrPostalCode", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCountry", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrJobTitle", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDepartment", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrTelephone", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrFacsimile", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrMobile", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrPager", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrEmail", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrWebPage", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntPriceLevel", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnCreditCustomer", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnBlackList", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnActive", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecOpeningBalance", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmOpeningBalanceDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            ' Every field, including the bookkeeping ones from here to the end, gets an entry, so
            ' a lookup by any field name finds a table rather than a missing key.
            _fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrUserName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVer", fieldHashtable)
        End Sub


        ''' <summary>
        ''' Detaches the current Account reference and clears the field. signalRelatedEntity
        ''' controls whether the account is told about the detach. resetFKFields controls whether
        ''' the StrAccountId foreign key field is reset.
        ''' </summary>
        Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The handler is a new delegate built with AddressOf on the same method and instance
            ' used in SetupSyncAccount. Delegates to the same target and method compare equal, so
            ' it matches the one subscribed there. The integer array names the StrAccountId field
            ' as the foreign key to reset.
            Me.PerformDesetupSyncRelatedEntity(_account, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "Customer", resetFKFields, New Integer() {CInt(CustomerFieldIndex.StrAccountId)})
            ' Cleared after the base call, which still needs the old reference to unhook it;
            ' clearing first would pass Nothing and leave the old account subscribed.
            _account = Nothing
        End Sub


        ''' <summary>
        ''' Replaces the attached Account with relatedEntity, first detaching any account already
        ''' attached.
        ''' </summary>
        Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
            ' Reference identity, not value equality: assigning the same object again is a no-op,
            ' which avoids unhooking and rehooking it and resetting its foreign key. Two Nothing
            ' values also match here and return early.
            If (_account Is relatedEntity) Then
                Return
            End If
            ' Passes True for both arguments, so the old account is signalled and StrAccountId is
            ' reset before the new account is attached.
            Me.DesetupSyncAccount(True, True)
            ' CType throws InvalidCastException if relatedEntity is not an AccountEntity; Nothing
            ' converts to Nothing.
            _account = CType(relatedEntity, AccountEntity)
            ' _alreadyFetchedAccount is passed as it currently stands. The empty string array
            ' means no property name is given for this relation.
            Me.PerformSetupSyncRelatedEntity(_account, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})

        End Sub


        ''' <summary>
        ''' Subscribed to the attached account's PropertyChanged event through setup and desetup. It
        ''' reads the property name but takes no action, so changes on the account do not alter this
        ''' customer.
        ''' </summary>
        Private Sub OnAccountPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            ' nop

        End Sub


        ''' <summary>
        ''' Loads the row whose StrCustomerId equals the given id into this entity. Returns True
        ''' only when the field set ends in the Fetched state. For example, an id with no matching
        ''' row leaves the state short of Fetched, so the result is False and InitClassFetch marks
        ''' the entity new.
        ''' </summary>
        Private Function Fetch(ByVal strCustomerId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
            ' Defaults to False. An exception from OnFetch or the DAO leaves the Finally block and
            ' propagates, so this False value is returned only when the load runs without error
            ' but finds no row.
            Dim wasSuccessful As Boolean = False
            Try
                OnFetch()
                ' Obtains the DAO through the overridable CreateDAOInstance, so a derived class
                ' can change which DAO performs the load.
                Dim dao As IDao = CreateDAOInstance()
                ' Writes the key straight into the field's current value, which is how
                ' FetchExisting knows which row to read; the cast to IEntityFieldCore exposes this
                ' forced write.
                CType(Fields(CustomerFieldIndex.StrCustomerId), IEntityFieldCore).ForcedCurrentValueWrite(strCustomerId)
                ' Uses the entity's own Transaction, so the read joins any transaction the entity
                ' is already in. From InitClassFetch, both the context and the excluded/included
                ' field list are Nothing.
                dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

                ' Success is judged by the field state after the call, not by a return value from
                ' FetchExisting.
                wasSuccessful = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
            Finally
                ' In Finally, so the completion hook runs whether the load succeeds, finds
                ' nothing, or throws, and always pairs with the OnFetch call above.
                Me.OnFetchComplete()
            End Try
            ' Reached only when no exception escaped the Try block.
            Return wasSuccessful
        End Function


        ''' <summary>
        ''' Called by Fetch for every load, and returns the customer-specific DAO from DAOFactory.
        ''' </summary>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateCustomerDAO()
        End Function


        ''' <summary>
        ''' Returns a new factory on each call rather than a shared one.
        ''' </summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New CustomerEntityFactory()
        End Function


        ''' <summary>
        ''' Shared, but builds a new CustomerRelations on every access, so each use in the sync
        ''' methods creates its own instance just to read one relation.
        ''' </summary>
        Public Shared ReadOnly Property Relations() As CustomerRelations
            Get
                ' No caching: callers holding on to a result get a separate instance from later
                ' callers.
                Return New CustomerRelations()
            End Get
        End Property


        ''' <summary>
        ''' Returns the shared class-level dictionary itself, so a change made through this property
        ''' is seen by every customer instance.
        ''' </summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' Holds whatever SetupCustomPropertyHashtables last assigned; setup leaves it
                ' empty.
                Return _customProperties
            End Get
        End Property

    End Class
End Namespace
