' Restores a customer entity from serialized data. A protected constructor reads each related
' collection back out of a SerializationInfo, together with two fetch flags for each, then does
' the same for the single related account. It then hands control to the base class's
' FixupDeserialization. The same partial class also handles foreign-key field changes: a change to
' the account id field detaches the synced account and clears its fetched flag. It also supplies
' the inheritance info provider from a singleton. The constructor and the field-change hook both
' write the account fields, _account and _alreadyFetchedAccount.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>
	'''  The CustomerEntityBase type provides basic functionality for the entity CustomerEntity, by implementing code which is specific to the repository this entity will be persisted in.
	''' </summary>
	Public MustInherit Partial Class CustomerEntityBase
		Inherits CommonEntityBase

        ''' <summary>
        ''' The runtime serializer calls this constructor, not application code. It is protected so
        ''' derived customer entity classes can chain to it from their own deserialization
        ''' constructors. Every value is looked up by a string key. If a key was not stored,
        ''' SerializationInfo throws SerializationException and the entity is not created.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Visual Basic requires the base constructor call to come first, so the inherited
            ' state is restored before any member below is read.
            MyBase.New(info, context)

            ' Deserialize members
            Me._customerAssetSale = CType(info.GetValue("_customerAssetSale", GetType(CustomerAssetSaleCollection)), CustomerAssetSaleCollection)
            ' Lookup is by exact key. Renaming a field without renaming its key string stops data
            ' stored under the old name from being read, and construction fails with
            ' SerializationException.
            Me._alwaysFetchCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerAssetSale")
            ' The flag is restored alongside the collection, so the fetch state travels with the
            ' data instead of staying at the Boolean default of False.
            Me._alreadyFetchedCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerAssetSale")
            Me._customerCreditMemo = CType(info.GetValue("_customerCreditMemo", GetType(CustomerCreditMemoCollection)), CustomerCreditMemoCollection)
            Me._alwaysFetchCustomerCreditMemo = info.GetBoolean("_alwaysFetchCustomerCreditMemo")
            Me._alreadyFetchedCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCustomerCreditMemo")
            Me._customerDebitMemo = CType(info.GetValue("_customerDebitMemo", GetType(CustomerDebitMemoCollection)), CustomerDebitMemoCollection)
            Me._alwaysFetchCustomerDebitMemo = info.GetBoolean("_alwaysFetchCustomerDebitMemo")
            Me._alreadyFetchedCustomerDebitMemo = info.GetBoolean("_alreadyFetchedCustomerDebitMemo")
            Me._customerDeliveryNote = CType(info.GetValue("_customerDeliveryNote", GetType(CustomerDeliveryNoteCollection)), CustomerDeliveryNoteCollection)
            Me._alwaysFetchCustomerDeliveryNote = info.GetBoolean("_alwaysFetchCustomerDeliveryNote")
            Me._alreadyFetchedCustomerDeliveryNote = info.GetBoolean("_alreadyFetchedCustomerDeliveryNote")
            Me._customerPaymentVoucher = CType(info.GetValue("_customerPaymentVoucher", GetType(CustomerPaymentVoucherCollection)), CustomerPaymentVoucherCollection)
            Me._alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
            Me._alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")
            Me._customerQuotation = CType(info.GetValue("_customerQuotation", GetType(CustomerQuotationCollection)), CustomerQuotationCollection)
            Me._alwaysFetchCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerQuotation")
            Me._alreadyFetchedCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerQuotation")
            Me._customerReceiptVoucher = CType(info.GetValue("_customerReceiptVoucher", GetType(CustomerReceiptVoucherCollection)), CustomerReceiptVoucherCollection)
            Me._alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
            Me._alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")
            Me._customerReturn = CType(info.GetValue("_customerReturn", GetType(CustomerReturnCollection)), CustomerReturnCollection)
            Me._alwaysFetchCustomerReturn = info.GetBoolean("_alwaysFetchCustomerReturn")
            Me._alreadyFetchedCustomerReturn = info.GetBoolean("_alreadyFetchedCustomerReturn")
            Me._customerSale = CType(info.GetValue("_customerSale", GetType(CustomerSaleCollection)), CustomerSaleCollection)
            Me._alwaysFetchCustomerSale = info.GetBoolean("_alwaysFetchCustomerSale")
            Me._alreadyFetchedCustomerSale = info.GetBoolean("_alreadyFetchedCustomerSale")
            Me._customerServiceSale = CType(info.GetValue("_customerServiceSale", GetType(CustomerServiceSaleCollection)), CustomerServiceSaleCollection)
            Me._alwaysFetchCustomerServiceSale = info.GetBoolean("_alwaysFetchCustomerServiceSale")
            Me._alreadyFetchedCustomerServiceSale = info.GetBoolean("_alreadyFetchedCustomerServiceSale")
            ' Pos follows the same triple pattern even though its key lacks the customer prefix,
            ' so the key must stay exactly "_pos".
            Me._pos = CType(info.GetValue("_pos", GetType(PosCollection)), PosCollection)
            Me._alwaysFetchPos = info.GetBoolean("_alwaysFetchPos")
            Me._alreadyFetchedPos = info.GetBoolean("_alreadyFetchedPos")
            ' The 27 collections that follow are reached through an intermediate entity. Each is
            ' named after its target type and the entity it passes through, for example account
            ' cheques via customer payment vouchers. SerializationInfo fetches by key, so the
            ' order of these reads does not affect the result.
            Me._accountChequeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaCustomerPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
            Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher")
            Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher")
            Me._bankCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankCollectionViaCustomerReceiptVoucher", GetType(BankCollection)), BankCollection)
            Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher")
            ' Two BankAccountCollection fields are read next, one through receipt vouchers and one
            ' through payment vouchers. Their type is identical, so only the key strings keep them
            ' apart.
            Me._bankAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher")
            ' A key string copied from the line above and left unchanged would load the
            ' receipt-voucher set into this payment-voucher field without any cast error, since
            ' the types match.
            Me._bankAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher")
            Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher")
            ' Five CashAccountCollection fields follow, through asset sales, service sales,
            ' receipt vouchers, sales and payment vouchers. As with the bank accounts, the type
            ' cannot catch a swapped key, so each key must match its own field name.
            Me._cashAccountCollectionViaCustomerAssetSale = CType(info.GetValue("_cashAccountCollectionViaCustomerAssetSale", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerAssetSale")
            Me._alreadyFetchedCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale")
            Me._cashAccountCollectionViaCustomerServiceSale = CType(info.GetValue("_cashAccountCollectionViaCustomerServiceSale", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerServiceSale")
            Me._alreadyFetchedCashAccountCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerServiceSale")
            Me._cashAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher")
            Me._cashAccountCollectionViaCustomerSale = CType(info.GetValue("_cashAccountCollectionViaCustomerSale", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerSale")
            Me._alreadyFetchedCashAccountCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerSale")
            Me._cashAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher")
            Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher")
            Me._creditMemoPurposeCollectionViaCustomerCreditMemo = CType(info.GetValue("_creditMemoPurposeCollectionViaCustomerCreditMemo", GetType(CreditMemoPurposeCollection)), CreditMemoPurposeCollection)
            Me._alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo")
            Me._alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo")
            ' Four CurrencyCollection fields share one type here. They differ only by the voucher
            ' or memo entity in the key: receipt voucher, credit memo, debit memo and payment
            ' voucher.
            Me._currencyCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_currencyCollectionViaCustomerReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher")
            Me._currencyCollectionViaCustomerCreditMemo = CType(info.GetValue("_currencyCollectionViaCustomerCreditMemo", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerCreditMemo")
            Me._alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo")
            Me._currencyCollectionViaCustomerDebitMemo = CType(info.GetValue("_currencyCollectionViaCustomerDebitMemo", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaCustomerDebitMemo = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerDebitMemo")
            Me._alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo")
            Me._currencyCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_currencyCollectionViaCustomerPaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher")
            Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher")
            Me._debitMemoPurposeCollectionViaCustomerDebitMemo = CType(info.GetValue("_debitMemoPurposeCollectionViaCustomerDebitMemo", GetType(DebitMemoPurposeCollection)), DebitMemoPurposeCollection)
            Me._alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = info.GetBoolean("_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo")
            Me._alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = info.GetBoolean("_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo")
            ' Four EmployeeCollection fields follow the same rule, separated by sale, service
            ' sale, quotation and asset sale in their keys.
            Me._employeeCollectionViaCustomerSale = CType(info.GetValue("_employeeCollectionViaCustomerSale", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerSale")
            Me._alreadyFetchedEmployeeCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerSale")
            Me._employeeCollectionViaCustomerServiceSale = CType(info.GetValue("_employeeCollectionViaCustomerServiceSale", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerServiceSale")
            Me._alreadyFetchedEmployeeCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerServiceSale")
            Me._employeeCollectionViaCustomerQuotation = CType(info.GetValue("_employeeCollectionViaCustomerQuotation", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerQuotation")
            Me._alreadyFetchedEmployeeCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerQuotation")
            Me._employeeCollectionViaCustomerAssetSale = CType(info.GetValue("_employeeCollectionViaCustomerAssetSale", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerAssetSale")
            Me._alreadyFetchedEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale")
            ' Two PaymentTypeCollection fields differ only by receipt versus payment voucher in
            ' their keys.
            Me._paymentTypeCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher")
            Me._paymentTypeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher")
            ' Six WarehouseCollection fields close the collection section, reached through asset
            ' sale, Pos, sale, return, quotation and delivery note. Every one of them is cast to
            ' the same type.
            Me._warehouseCollectionViaCustomerAssetSale = CType(info.GetValue("_warehouseCollectionViaCustomerAssetSale", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerAssetSale")
            Me._alreadyFetchedWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale")
            Me._warehouseCollectionViaPos = CType(info.GetValue("_warehouseCollectionViaPos", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaPos = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPos")
            Me._alreadyFetchedWarehouseCollectionViaPos = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPos")
            Me._warehouseCollectionViaCustomerSale = CType(info.GetValue("_warehouseCollectionViaCustomerSale", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerSale")
            Me._alreadyFetchedWarehouseCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerSale")
            Me._warehouseCollectionViaCustomerReturn = CType(info.GetValue("_warehouseCollectionViaCustomerReturn", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaCustomerReturn = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerReturn")
            Me._alreadyFetchedWarehouseCollectionViaCustomerReturn = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerReturn")
            Me._warehouseCollectionViaCustomerQuotation = CType(info.GetValue("_warehouseCollectionViaCustomerQuotation", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerQuotation")
            Me._alreadyFetchedWarehouseCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerQuotation")
            Me._warehouseCollectionViaCustomerDeliveryNote = CType(info.GetValue("_warehouseCollectionViaCustomerDeliveryNote", GetType(WarehouseCollection)), WarehouseCollection)
            Me._alwaysFetchWarehouseCollectionViaCustomerDeliveryNote = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerDeliveryNote")
            Me._alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote")
            ' The account is a lone entity rather than a collection. CType turns a stored null
            ' into Nothing, so _account can be Nothing after this line.
            Me._account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
            ' The Nothing check is needed because AddHandler on a null reference throws
            ' NullReferenceException. With the check, a customer without an account simply skips
            ' the subscription.
            If Not Me._account Is Nothing Then
                ' Subscribes OnEntityAfterSave to the restored account's AfterSave event, so saves
                ' of that account after deserialization are reported to this customer entity.
                AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
            End If
            ' The account carries a third flag that the collections lack, read from its own key. A
            ' missing key throws SerializationException here rather than leaving the field at
            ' False.
            Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
            ' The account's always-fetch and already-fetched flags use the same
            ' key-equals-field-name rule as every collection above.
            Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
            Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

            ' This call runs only after every member above is assigned, so the base class works on
            ' a fully restored entity. The field and persistence info providers are not read from
            ' the SerializationInfo; they come from their singleton GetInstance calls.
            MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

        End Sub

        ''' <summary>
        ''' The base class calls this hook with the integer index of a changed field. The integer is
        ''' converted to CustomerFieldIndex, so an index with no named member still falls to Case
        ''' Else.
        ''' </summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case CType(fieldIndex, CustomerFieldIndex)
                ' Example: when StrAccountId changes, the entity held in _account may no longer
                ' belong to the new key value. So the sync with it is undone and its fetched flag
                ' is cleared. These are the same account fields the constructor restores near its
                ' end.
                Case CustomerFieldIndex.StrAccountId
                    Me.DesetupSyncAccount(True, False)
                    ' Setting the flag to False marks the account as not fetched, overriding any
                    ' value restored by the constructor or left by an earlier fetch.
                    Me._alreadyFetchedAccount = False
                Case Else
                    ' Every other field index goes to the base implementation unchanged, so only
                    ' the account id gets customer-specific handling here.
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select

        End Sub

        ''' <summary>
        ''' Returns whatever InheritanceInfoProviderSingleton.GetInstance supplies, so this override
        ''' holds no provider of its own and keeps no per-entity state.
        ''' </summary>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

    End Class
End Namespace
