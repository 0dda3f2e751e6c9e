' Declares the per-instance relation state, type-wide custom-property tables and constructors of
' an abstract, serializable customer entity built on the LLBLGen Pro runtime. Each related
' collection, and the one related Account entity, is held in a WithEvents field next to its own
' Boolean flags, so every association keeps separate state within one instance. The shared
' custom-property dictionaries are built once by the shared constructor, before the first instance
' is created or any shared member is used. Every instance constructor calls the base constructor
' first. It then hands off to InitClassEmpty for a blank entity, or to InitClassFetch with a key,
' an optional validator and an optional prefetch path.
Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'Customer'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Partial Public MustInherit Class CustomerEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        ''' <summary>
        ''' Collection fields are WithEvents, so any handler that names one of them in a Handles
        ''' clause follows whatever instance is assigned. Assigning a new collection detaches those
        ''' handlers from the old one and attaches them to the new one. A field set to Nothing
        ''' raises no events.
        ''' </summary>
        Private WithEvents _customerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
        ''' <summary>
        ''' Each collection gets its own pair of flags, declared together on one line. Changing one
        ''' collection's flags leaves every other relation's flags untouched.
        ''' </summary>
        Private _alwaysFetchCustomerAssetSale, _alreadyFetchedCustomerAssetSale As Boolean
        Private WithEvents _customerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection
        Private _alwaysFetchCustomerCreditMemo, _alreadyFetchedCustomerCreditMemo As Boolean
        Private WithEvents _customerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
        Private _alwaysFetchCustomerDebitMemo, _alreadyFetchedCustomerDebitMemo As Boolean
        Private WithEvents _customerDeliveryNote As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection
        Private _alwaysFetchCustomerDeliveryNote, _alreadyFetchedCustomerDeliveryNote As Boolean
        Private WithEvents _customerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
        Private _alwaysFetchCustomerPaymentVoucher, _alreadyFetchedCustomerPaymentVoucher As Boolean
        Private WithEvents _customerQuotation As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection
        Private _alwaysFetchCustomerQuotation, _alreadyFetchedCustomerQuotation As Boolean
        Private WithEvents _customerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
        Private _alwaysFetchCustomerReceiptVoucher, _alreadyFetchedCustomerReceiptVoucher As Boolean
        Private WithEvents _customerReturn As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection
        Private _alwaysFetchCustomerReturn, _alreadyFetchedCustomerReturn As Boolean
        Private WithEvents _customerSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
        Private _alwaysFetchCustomerSale, _alreadyFetchedCustomerSale As Boolean
        Private WithEvents _customerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection
        Private _alwaysFetchCustomerServiceSale, _alreadyFetchedCustomerServiceSale As Boolean
        ''' <summary>
        ''' The eleventh and last of the collections whose names carry no "Via" part; the fields
        ''' after it all name a second relation.
        ''' </summary>
        Private WithEvents _pos As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
        Private _alwaysFetchPos, _alreadyFetchedPos As Boolean
        ''' <summary>
        ''' Each field from here on names both a target type and the customer relation after "Via".
        ''' Each also has its own two flags, declared on separate lines rather than paired on one.
        ''' </summary>
        Private WithEvents _accountChequeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
        Private _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher As Boolean
        Private _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher As Boolean
        Private WithEvents _bankCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
        Private _alwaysFetchBankCollectionViaCustomerReceiptVoucher As Boolean
        Private _alreadyFetchedBankCollectionViaCustomerReceiptVoucher As Boolean
        Private WithEvents _bankAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
        Private _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher As Boolean
        Private _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher As Boolean
        Private WithEvents _bankAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
        Private _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher As Boolean
        Private _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher As Boolean
        ''' <summary>
        ''' CashAccountCollection is held in five distinct fields: via asset sale, service sale,
        ''' receipt voucher, sale and payment voucher. Setting a flag or assigning the collection
        ''' for one path leaves the other four untouched.
        ''' </summary>
        Private WithEvents _cashAccountCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaCustomerAssetSale As Boolean
        Private _alreadyFetchedCashAccountCollectionViaCustomerAssetSale As Boolean
        Private WithEvents _cashAccountCollectionViaCustomerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaCustomerServiceSale As Boolean
        Private _alreadyFetchedCashAccountCollectionViaCustomerServiceSale As Boolean
        Private WithEvents _cashAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher As Boolean
        Private _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher As Boolean
        Private WithEvents _cashAccountCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaCustomerSale As Boolean
        Private _alreadyFetchedCashAccountCollectionViaCustomerSale As Boolean
        Private WithEvents _cashAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher As Boolean
        Private _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher As Boolean
        Private WithEvents _creditMemoPurposeCollectionViaCustomerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
        Private _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo As Boolean
        Private _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo As Boolean
        ''' <summary>
        ''' CurrencyCollection appears four times: via receipt voucher, credit memo, debit memo and
        ''' payment voucher. Each has independent fields, so code touching one must name the exact
        ''' path it means.
        ''' </summary>
        Private WithEvents _currencyCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher As Boolean
        Private _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher As Boolean
        Private WithEvents _currencyCollectionViaCustomerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaCustomerCreditMemo As Boolean
        Private _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo As Boolean
        Private WithEvents _currencyCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaCustomerDebitMemo As Boolean
        Private _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo As Boolean
        Private WithEvents _currencyCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher As Boolean
        Private _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher As Boolean
        Private WithEvents _debitMemoPurposeCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
        Private _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo As Boolean
        Private _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo As Boolean
        ''' <summary>
        ''' EmployeeCollection is held four times: via sale, service sale, quotation and asset sale.
        ''' Each field is independent of the others, like the other repeated types.
        ''' </summary>
        Private WithEvents _employeeCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaCustomerSale As Boolean
        Private _alreadyFetchedEmployeeCollectionViaCustomerSale As Boolean
        Private WithEvents _employeeCollectionViaCustomerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaCustomerServiceSale As Boolean
        Private _alreadyFetchedEmployeeCollectionViaCustomerServiceSale As Boolean
        Private WithEvents _employeeCollectionViaCustomerQuotation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaCustomerQuotation As Boolean
        Private _alreadyFetchedEmployeeCollectionViaCustomerQuotation As Boolean
        Private WithEvents _employeeCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaCustomerAssetSale As Boolean
        Private _alreadyFetchedEmployeeCollectionViaCustomerAssetSale As Boolean
        Private WithEvents _paymentTypeCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
        Private _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
        Private _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
        Private WithEvents _paymentTypeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
        Private _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
        Private _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
        ''' <summary>
        ''' WarehouseCollection is the most repeated type, with six fields: via asset sale, POS,
        ''' sale, return, quotation and delivery note. Each field carries its own two flags.
        ''' </summary>
        Private WithEvents _warehouseCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaCustomerAssetSale As Boolean
        Private _alreadyFetchedWarehouseCollectionViaCustomerAssetSale As Boolean
        Private WithEvents _warehouseCollectionViaPos As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaPos As Boolean
        Private _alreadyFetchedWarehouseCollectionViaPos As Boolean
        Private WithEvents _warehouseCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaCustomerSale As Boolean
        Private _alreadyFetchedWarehouseCollectionViaCustomerSale As Boolean
        Private WithEvents _warehouseCollectionViaCustomerReturn As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaCustomerReturn As Boolean
        Private _alreadyFetchedWarehouseCollectionViaCustomerReturn As Boolean
        Private WithEvents _warehouseCollectionViaCustomerQuotation As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaCustomerQuotation As Boolean
        Private _alreadyFetchedWarehouseCollectionViaCustomerQuotation As Boolean
        Private WithEvents _warehouseCollectionViaCustomerDeliveryNote As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaCustomerDeliveryNote As Boolean
        Private _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote As Boolean
        ''' <summary>
        ''' The only related value here that is a single AccountEntity rather than a collection. It
        ''' is still WithEvents, so handlers bound to it follow reassignment just as the collection
        ''' fields do.
        ''' </summary>
        Private WithEvents _account As AccountEntity
        Private _alwaysFetchAccount As Boolean
        Private _alreadyFetchedAccount As Boolean
        ''' <summary>
        ''' A third flag that only the Account relation has, and none of the collection relations.
        ''' It is declared beside the usual always-fetch and already-fetched pair.
        ''' </summary>
        Private _accountReturnsNewIfNotFound As Boolean

        ''' <summary>
        ''' Shared, so one dictionary exists per type and is seen by every instance. It is assigned
        ''' only through the shared constructor's call shown below.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        ''' <summary>
        ''' Outer keys are strings, and each maps to its own inner string-to-string dictionary. The
        ''' two levels therefore hold an independent set of key/value pairs for each outer key.
        ''' </summary>
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Class Constructors"
        ''' <summary> Static CTor for setting up custom property hashtables.</summary>
        Shared Sub New()
            ' The runtime runs a shared constructor once per type, before the first instance is
            ' made or a shared member is touched. The tables are therefore ready before any
            ' instance constructor's Init call runs.
            CustomerEntityBase.SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> CTor</summary>
        Public Sub New()
            ' The base constructor runs before this class's initialisation, so the state
            ' CommonEntityBase sets up exists when InitClassEmpty runs.
            MyBase.New()
            ' A blank entity is started with Nothing as its only argument; no key is involved on
            ' this path.
            Me.InitClassEmpty(Nothing)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strCustomerId">PK value for Customer which data should be fetched into this Customer object</param>
        Public Sub New(ByVal strCustomerId As System.String)
            MyBase.New()
            ' With a key such as "X", this calls InitClassFetch("X", Nothing, Nothing): no custom
            ' validator and no prefetch path.
            Me.InitClassFetch(strCustomerId, Nothing, Nothing)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strCustomerId">PK value for Customer which data should be fetched into this Customer object</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
        Public Sub New(ByVal strCustomerId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            ' Same order as the other constructors: base first, then this class's own
            ' initialisation.
            MyBase.New()
            ' The key and prefetch path go through, and Nothing fills the validator slot between
            ' them, matching InitClassFetch's order of key, validator, path.
            Me.InitClassFetch(strCustomerId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strCustomerId">PK value for Customer which data should be fetched into this Customer object</param>
        ''' <param name="validator">The custom validator object for this CustomerEntity</param>
        Public Sub New(ByVal strCustomerId As System.String, ByVal validator As IValidator)
            ' This overload and the prefetch-path one both take a String plus one interface
            ' parameter. A caller passing a bare Nothing as the second argument gives VB no way to
            ' choose between them, so the argument must be cast to IValidator or IPrefetchPath.
            MyBase.New()
            ' The validator fills the middle argument, and Nothing fills the prefetch path at the
            ' end. Swapping positions would not compile, since the parameter types differ.
            Me.InitClassFetch(strCustomerId, validator, Nothing)
        End Sub

#End Region

    End Class
End Namespace
