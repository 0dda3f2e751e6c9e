' Rebuilds a bank-account entity from a SerializationInfo bag. The base state is restored first.
' Then 66 related collections, each with two Boolean flags, and two single related entities, each
' with three Boolean flags, are read back by exact key name. For each of the two single entities
' that comes back non-null, the constructor subscribes its AfterSave event to OnEntityAfterSave on
' the new instance. Once every field is set, FixupDeserialization receives the field-info and
' persistence-info providers, so it runs against a fully populated object. If any key is absent
' from the stream, construction stops with an exception.
Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>Protected constructor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' VB requires this call as the first statement. It lets CommonEntityBase restore its
			' own state from the same info before any field of this class is assigned. The context
			' is only forwarded here; nothing in this constructor reads from it.
			MyBase.New(info, context)
			' SerializationInfo stores name/value pairs, so each GetValue is matched by key, not
			' by position, and the order of these reads need not follow the order in which the
			' values were written. The key string must equal the name used when the entity was
			' serialized, so renaming a field without keeping its key string breaks reading of
			' streams already written.
			_accountCheque = CType(info.GetValue("_accountCheque", GetType(AccountChequeCollection)), AccountChequeCollection)
			' Every relation is stored as a triple: the collection itself, an alwaysFetch flag and
			' an alreadyFetched flag. The constructor copies both flags exactly as stored and
			' never consults them, so they have the same values after deserialization as when they
			' were written.
			_alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			' GetBoolean, like GetValue, throws a SerializationException when the key is absent. A
			' stream without these flags therefore cannot be read by this constructor; a missing
			' flag does not default to False.
			_alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")
			' A stored Nothing comes back as Nothing through CType. Nothing here replaces it with
			' an empty collection, so this field can be Nothing after deserialization and code
			' reading it must allow for that.
			_bankDeposit = CType(info.GetValue("_bankDeposit", GetType(BankDepositCollection)), BankDepositCollection)
			_alwaysFetchBankDeposit = info.GetBoolean("_alwaysFetchBankDeposit")
			_alreadyFetchedBankDeposit = info.GetBoolean("_alreadyFetchedBankDeposit")
			' GetValue converts the stored object to the requested type. If the stored object is
			' of an incompatible type, the conversion throws and construction stops part-way: the
			' remaining fields stay unread and FixupDeserialization is never called.
			_bankDepositCash = CType(info.GetValue("_bankDepositCash", GetType(BankDepositCashCollection)), BankDepositCashCollection)
			_alwaysFetchBankDepositCash = info.GetBoolean("_alwaysFetchBankDepositCash")
			_alreadyFetchedBankDepositCash = info.GetBoolean("_alreadyFetchedBankDepositCash")
			' There are thirteen direct collections, from _accountCheque down to _withdrawal, and
			' they take 39 keys: one GetValue and two GetBoolean calls each. Adding a relation
			' means adding all three reads here, and the stream must then carry all three keys.
			_customerPaymentVoucher = CType(info.GetValue("_customerPaymentVoucher", GetType(CustomerPaymentVoucherCollection)), CustomerPaymentVoucherCollection)
			_alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
			_alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")
			_customerReceiptVoucher = CType(info.GetValue("_customerReceiptVoucher", GetType(CustomerReceiptVoucherCollection)), CustomerReceiptVoucherCollection)
			_alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
			_alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")
			_employeePaymentVoucher = CType(info.GetValue("_employeePaymentVoucher", GetType(EmployeePaymentVoucherCollection)), EmployeePaymentVoucherCollection)
			_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")
			_employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(EmployeeReceiptVoucherCollection)), EmployeeReceiptVoucherCollection)
			_alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
			_employeeSalaryDetail = CType(info.GetValue("_employeeSalaryDetail", GetType(EmployeeSalaryDetailCollection)), EmployeeSalaryDetailCollection)
			_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")
			' Assignment goes straight to the backing fields, so no property setter runs. Values
			' are placed exactly as stored, and this constructor applies no validation to them.
			_miscellaneousPayment = CType(info.GetValue("_miscellaneousPayment", GetType(MiscellaneousPaymentCollection)), MiscellaneousPaymentCollection)
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")
			_miscellaneousRevenue = CType(info.GetValue("_miscellaneousRevenue", GetType(MiscellaneousRevenueCollection)), MiscellaneousRevenueCollection)
			_alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
			_alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")
			_vendorPaymentVoucher = CType(info.GetValue("_vendorPaymentVoucher", GetType(VendorPaymentVoucherCollection)), VendorPaymentVoucherCollection)
			_alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
			_alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")
			_vendorReceiptVoucher = CType(info.GetValue("_vendorReceiptVoucher", GetType(VendorReceiptVoucherCollection)), VendorReceiptVoucherCollection)
			_alwaysFetchVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorReceiptVoucher")
			_alreadyFetchedVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorReceiptVoucher")
			' _withdrawal closes the group of direct collections. The lines that follow read
			' collections whose names carry a "Via" part; they are restored in exactly the same
			' way, each under its own key.
			_withdrawal = CType(info.GetValue("_withdrawal", GetType(WithdrawalCollection)), WithdrawalCollection)
			_alwaysFetchWithdrawal = info.GetBoolean("_alwaysFetchWithdrawal")
			_alreadyFetchedWithdrawal = info.GetBoolean("_alreadyFetchedWithdrawal")
			' AccountChequeCollection is used for _accountCheque and again for six Via fields,
			' from here down to the CustomerPaymentVoucher variant. Each has its own key, so they
			' are read as separate entries even though they share a type.
			_accountChequeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")
			' Like every Via field, this collection is taken from the stream as stored. Nothing in
			' this constructor queries for it, whatever value the alwaysFetch flag on the next
			' line holds.
			_accountChequeCollectionViaWithdrawal = CType(info.GetValue("_accountChequeCollectionViaWithdrawal", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaWithdrawal")
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaWithdrawal")
			_accountChequeCollectionViaMiscellaneousPayment = CType(info.GetValue("_accountChequeCollectionViaMiscellaneousPayment", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment")
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment")
			_accountChequeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")
			_accountChequeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaVendorPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher")
			_accountChequeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaCustomerPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher")
			' Five BankCollection fields follow. On every line, the GetType argument and the CType
			' target name the same type; changing one without the other makes the conversion or
			' the cast fail.
			_bankCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankCollectionViaMiscellaneousRevenue", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankCollectionViaMiscellaneousRevenue")
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankCollectionViaMiscellaneousRevenue")
			_bankCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")
			_bankCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankCollectionViaCustomerReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher")
			_bankCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankCollectionViaVendorReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorReceiptVoucher")
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorReceiptVoucher")
			_bankCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankCollectionViaVendorPaymentVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorPaymentVoucher")
			' Eleven CashAccountCollection fields run from here to
			' _cashAccountCollectionViaVendorPaymentVoucher. This is the largest group of one
			' collection type in the constructor.
			_cashAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousRevenue", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue")
			_cashAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")
			_cashAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousPayment", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment")
			_cashAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")
			_cashAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher")
			_cashAccountCollectionViaWithdrawal = CType(info.GetValue("_cashAccountCollectionViaWithdrawal", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchCashAccountCollectionViaWithdrawal")
			_alreadyFetchedCashAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaWithdrawal")
			_cashAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher")
			_cashAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher")
			_cashAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")
			_cashAccountCollectionViaBankDepositCash = CType(info.GetValue("_cashAccountCollectionViaBankDepositCash", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchCashAccountCollectionViaBankDepositCash")
			_alreadyFetchedCashAccountCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaBankDepositCash")
			_cashAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher")
			' Nine CurrencyCollection fields follow. As with the other groups, the order of these
			' lines relative to each other has no effect, because each value is looked up by name.
			_currencyCollectionViaBankDeposit = CType(info.GetValue("_currencyCollectionViaBankDeposit", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaBankDeposit = info.GetBoolean("_alwaysFetchCurrencyCollectionViaBankDeposit")
			_alreadyFetchedCurrencyCollectionViaBankDeposit = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaBankDeposit")
			_currencyCollectionViaMiscellaneousRevenue = CType(info.GetValue("_currencyCollectionViaMiscellaneousRevenue", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue")
			_currencyCollectionViaMiscellaneousPayment = CType(info.GetValue("_currencyCollectionViaMiscellaneousPayment", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment")
			_currencyCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")
			_currencyCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")
			_currencyCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_currencyCollectionViaCustomerPaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher")
			_currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")
			_currencyCollectionViaBankDepositCash = CType(info.GetValue("_currencyCollectionViaBankDepositCash", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchCurrencyCollectionViaBankDepositCash")
			_alreadyFetchedCurrencyCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaBankDepositCash")
			_currencyCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_currencyCollectionViaCustomerReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher")
			' The customer, employee, employee-purpose and employee-salary collections follow,
			' with 2, 3, 2 and 1 fields respectively. All are restored with the same triple of
			' calls.
			_customerCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_customerCollectionViaCustomerPaymentVoucher", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher")
			_customerCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_customerCollectionViaCustomerReceiptVoucher", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher")
			' A key that is present but holds Nothing is not an error here; only a missing key
			' stops construction.
			_employeeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")
			_employeeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")
			_employeeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")
			_employeePurposeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_employeePurposeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_employeeSalaryCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(EmployeeSalaryCollection)), EmployeeSalaryCollection)
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			' Two PayeeCollection fields follow, one for MiscellaneousPayment and one for
			' Withdrawal, each with its own pair of flags.
			_payeeCollectionViaMiscellaneousPayment = CType(info.GetValue("_payeeCollectionViaMiscellaneousPayment", GetType(PayeeCollection)), PayeeCollection)
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPayeeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment")
			_payeeCollectionViaWithdrawal = CType(info.GetValue("_payeeCollectionViaWithdrawal", GetType(PayeeCollection)), PayeeCollection)
			_alwaysFetchPayeeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPayeeCollectionViaWithdrawal")
			_alreadyFetchedPayeeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPayeeCollectionViaWithdrawal")
			' Ten PaymentTypeCollection fields follow, from the CustomerPaymentVoucher variant to
			' the CustomerReceiptVoucher variant. This is the second largest group after the
			' cash-account collections.
			_paymentTypeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher")
			_paymentTypeCollectionViaWithdrawal = CType(info.GetValue("_paymentTypeCollectionViaWithdrawal", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaWithdrawal")
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaWithdrawal")
			_paymentTypeCollectionViaVendorReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher")
			_paymentTypeCollectionViaMiscellaneousPayment = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousPayment", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment")
			_paymentTypeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			_paymentTypeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")
			_paymentTypeCollectionViaMiscellaneousRevenue = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousRevenue", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue")
			_paymentTypeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher")
			_paymentTypeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_paymentTypeCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher")
			' The two VendorCollection fields are the last of the 66 collections. After the second
			' one, 198 collection-related keys (66 times three) have been read.
			_vendorCollectionViaVendorPaymentVoucher = CType(info.GetValue("_vendorCollectionViaVendorPaymentVoucher", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorPaymentVoucher")
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher")
			_vendorCollectionViaVendorReceiptVoucher = CType(info.GetValue("_vendorCollectionViaVendorReceiptVoucher", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorReceiptVoucher")
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher")
			' Single related entities differ from collections in two ways. Each has a fourth
			' stored value, a ReturnsNewIfNotFound flag. Each may also be wired to an event. Their
			' block is therefore four reads plus a conditional subscription.
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' The null check is needed because AddHandler on a Nothing reference would raise a
			' NullReferenceException. When no account was stored, no subscription is made and
			' _account stays Nothing.
			If(Not _account Is Nothing) Then
				' This ties the restored account's AfterSave event to OnEntityAfterSave on this
				' instance. The delegate held by the account's event refers to this entity, so the
				' account keeps this instance reachable for as long as the subscription lasts.
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			' The three account flags are read after the subscription. Because values are fetched
			' by key, placing these GetBoolean calls before or after the AddHandler does not
			' change what they return.
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			' The account flags are kept as stored and are never checked against _account. For
			' example, a stream holding a Nothing account with the alreadyFetched flag True yields
			' exactly that combination.
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' The bank reference is restored the same way as the account: it is read and cast,
			' subscribed if it is non-null, and followed by three flags.
			_bank = CType(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If(Not _bank Is Nothing) Then
				' Both subscriptions target the same OnEntityAfterSave method, so that method is
				' invoked for saves of either the account or the bank.
				AddHandler _bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			' With the bank's three flags, the total reaches 206 keys: 198 for collections and 8
			' for the two single entities. If the stream lacks any one of them, construction fails
			' with a SerializationException at the read for that key.
			_bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			_alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			_alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			' This call runs last so that the fixup sees every field above already assigned. If it
			' were moved above the field reads, it would run while those fields still held their
			' defaults of Nothing and False. Each provider comes from its GetInstance call, made
			' at this point.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

	End Class
End Namespace
