' Restores a cash account entity from a SerializationInfo bag when the runtime deserializes it,
' through the protected constructor that derived classes chain to. The base class gets the same
' info and context first. Then 74 related collections are read, each with two Boolean flags. A
' single AccountEntity follows with three flags, and when it is present it is hooked to this
' object's OnEntityAfterSave handler. Every value is fetched by a string key spelled like its
' field, and a base-class fixup call, fed by two singleton provider instances, runs only after all
' fields are set.
Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region "Constructors"
		''' <summary> CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The deserialization constructor hands info and context unchanged to the matching
			' CommonEntityBase constructor. Visual Basic accepts MyBase.New only as the first
			' statement of a constructor, so the inherited part is handled before any field
			' declared in this class is assigned. The class is MustInherit and the constructor is
			' Protected, so this code is reached only through a derived class's own
			' deserialization constructor.
			MyBase.New(info, context)
			' Each collection field is read with GetValue using a key spelled exactly like the
			' field, and with the same collection type that CType then casts to. A key absent from
			' info makes GetValue throw a SerializationException, which aborts the whole
			' deserialization. Adding a collection field here therefore also needs a value written
			' under the same key when the object is serialized. A stored Nothing comes back as
			' Nothing and is assigned as is, because no collection field is tested in this
			' constructor.
			_bankDepositCash = CType(info.GetValue("_bankDepositCash", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection)
			' Every collection travels with two flags. Their keys are the collection name without
			' its leading underscore, first letter capitalised, behind the prefixes _alwaysFetch
			' and _alreadyFetched. For example, _bankDepositCash pairs with
			' _alwaysFetchBankDepositCash and _alreadyFetchedBankDepositCash. GetBoolean throws on
			' a missing key just as GetValue does, so the three keys of a collection have to be
			' renamed together or loading fails at the first one not found.
			_alwaysFetchBankDepositCash = info.GetBoolean("_alwaysFetchBankDepositCash")
			' SerializationInfo looks values up by name, not by position, so the order of these
			' assignments does not affect what ends up in each field, and statements can be
			' regrouped freely. The exact key text is what matters. If a key string here is
			' changed, data that was serialized under the old key can no longer be loaded, because
			' the old name is no longer asked for and the new one was never written.
			_alreadyFetchedBankDepositCash = info.GetBoolean("_alreadyFetchedBankDepositCash")
			' The first fourteen collection fields, from _bankDepositCash down to _withdrawal, are
			' each named after one entity and typed as that entity's own collection class, such as
			' CustomerAssetSaleCollection here. The sixty that follow use the form
			' <type>CollectionVia<name>. Both kinds are restored the same way, with one object
			' value and two flags apiece, so nothing in this constructor treats them differently.
			_customerAssetSale = CType(info.GetValue("_customerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)
			_alwaysFetchCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerAssetSale")
			_alreadyFetchedCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerAssetSale")
			' Traced for this field: info is asked for key "_customerPaymentVoucher" with type
			' CustomerPaymentVoucherCollection. If the bag holds an object of that type, the CType
			' that follows is a plain reference cast. If it holds an object of another type,
			' GetValue tries to convert it and throws InvalidCastException when it cannot, before
			' the field is touched.
			_customerPaymentVoucher = CType(info.GetValue("_customerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection)
			_alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
			_alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")
			' The name CustomerReceiptVoucher reappears as the Via part of four later keys, with
			' Bank, BankAccount, Currency and PaymentType in front. When a key containing it is
			' changed, each of those keys is a separate string that must be edited on its own.
			_customerReceiptVoucher = CType(info.GetValue("_customerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection)
			_alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
			_alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")
			' CustomerSale is the Via part of three later keys, for the customer, employee and
			' warehouse collections. Those fields hold other collection types under their own keys
			' and are never derived from _customerSale here; each one is read independently from
			' info.
			_customerSale = CType(info.GetValue("_customerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)
			_alwaysFetchCustomerSale = info.GetBoolean("_alwaysFetchCustomerSale")
			_alreadyFetchedCustomerSale = info.GetBoolean("_alreadyFetchedCustomerSale")
			' Like every collection here, _customerServiceSale is assigned whatever GetValue
			' returns under its key. Two later fields carry CustomerServiceSale as their Via part,
			' for the customer and employee collections, and are also read separately.
			_customerServiceSale = CType(info.GetValue("_customerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection)
			_alwaysFetchCustomerServiceSale = info.GetBoolean("_alwaysFetchCustomerServiceSale")
			_alreadyFetchedCustomerServiceSale = info.GetBoolean("_alreadyFetchedCustomerServiceSale")
			' EmployeePaymentVoucher is the Via part of six later keys, for the AccountCheque,
			' BankAccount, Currency, Employee, EmployeePurpose and PaymentType collections. With
			' its own field and two flags, that makes twenty-one keys in this constructor built on
			' that name.
			_employeePaymentVoucher = CType(info.GetValue("_employeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)
			_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")
			_employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)
			_alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
			' EmployeeSalaryDetail also appears as the Via part of six later keys, including
			' _employeeSalaryCollectionViaEmployeeSalaryDetail, which is the only field of type
			' EmployeeSalaryCollection in this constructor.
			_employeeSalaryDetail = CType(info.GetValue("_employeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)
			_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")
			' MiscellaneousPayment is the Via part of five later keys, for the AccountCheque,
			' BankAccount, Currency, Payee and PaymentType collections.
			_miscellaneousPayment = CType(info.GetValue("_miscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")
			' MiscellaneousRevenue is the Via part of four later keys, for the Bank, BankAccount,
			' Currency and PaymentType collections.
			_miscellaneousRevenue = CType(info.GetValue("_miscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection)
			_alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
			_alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")
			' VendorPaymentVoucher is the Via part of five later keys, for the AccountCheque,
			' Bank, BankAccount, PaymentType and Vendor collections.
			_vendorPaymentVoucher = CType(info.GetValue("_vendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection)
			_alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
			_alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")
			' VendorReceiptVoucher is the Via part of four later keys, for the Bank, BankAccount,
			' PaymentType and Vendor collections.
			_vendorReceiptVoucher = CType(info.GetValue("_vendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection)
			_alwaysFetchVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorReceiptVoucher")
			_alreadyFetchedVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorReceiptVoucher")
			' _withdrawal is the last of the fourteen directly named collections. Withdrawal is
			' also the Via part of four later keys, for the AccountCheque, BankAccount, Payee and
			' PaymentType collections.
			_withdrawal = CType(info.GetValue("_withdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)
			_alwaysFetchWithdrawal = info.GetBoolean("_alwaysFetchWithdrawal")
			_alreadyFetchedWithdrawal = info.GetBoolean("_alreadyFetchedWithdrawal")
			' AccountChequeCollection is the declared type of six fields, each stored under its
			' own key ending in a different Via name. GetValue is given the type on every call,
			' and the key alone selects the value. Sharing a type therefore never mixes the fields
			' up: each gets only what was stored under its own name.
			_accountChequeCollectionViaWithdrawal = CType(info.GetValue("_accountChequeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaWithdrawal")
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaWithdrawal")
			_accountChequeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher")
			_accountChequeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")
			_accountChequeCollectionViaMiscellaneousPayment = CType(info.GetValue("_accountChequeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment")
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment")
			_accountChequeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher")
			_accountChequeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")
			' BankCollection is the declared type of five fields, each through a different voucher
			' or revenue name. They are read exactly like the collections above, with the same
			' SerializationException on a missing key.
			_bankCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankCollectionViaMiscellaneousRevenue")
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankCollectionViaMiscellaneousRevenue")
			_bankCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher")
			_bankCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorReceiptVoucher")
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorReceiptVoucher")
			_bankCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorPaymentVoucher")
			_bankCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")
			' BankAccountCollection is the declared type of eleven fields, the largest group with
			' a single type here, so thirty-three of the keys read in this constructor belong to
			' it.
			_bankAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")
			_bankAccountCollectionViaBankDepositCash = CType(info.GetValue("_bankAccountCollectionViaBankDepositCash", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchBankAccountCollectionViaBankDepositCash")
			_alreadyFetchedBankAccountCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaBankDepositCash")
			_bankAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment")
			_bankAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")
			_bankAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue")
			_bankAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")
			_bankAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher")
			_bankAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher")
			_bankAccountCollectionViaWithdrawal = CType(info.GetValue("_bankAccountCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchBankAccountCollectionViaWithdrawal")
			_alreadyFetchedBankAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaWithdrawal")
			_bankAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher")
			_bankAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher")
			' CurrencyCollection is the declared type of eight fields, and each brings its own
			' pair of flags under matching keys.
			_currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")
			_currencyCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_currencyCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher")
			_currencyCollectionViaMiscellaneousPayment = CType(info.GetValue("_currencyCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment")
			_currencyCollectionViaBankDepositCash = CType(info.GetValue("_currencyCollectionViaBankDepositCash", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchCurrencyCollectionViaBankDepositCash")
			_alreadyFetchedCurrencyCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaBankDepositCash")
			_currencyCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")
			_currencyCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")
			_currencyCollectionViaMiscellaneousRevenue = CType(info.GetValue("_currencyCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue")
			_currencyCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_currencyCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher")
			' CustomerCollection is the declared type of five fields, one for each customer
			' voucher or sale name used in the first block.
			_customerCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_customerCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher")
			_customerCollectionViaCustomerAssetSale = CType(info.GetValue("_customerCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerAssetSale")
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerAssetSale")
			_customerCollectionViaCustomerSale = CType(info.GetValue("_customerCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerSale")
			_alreadyFetchedCustomerCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerSale")
			_customerCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_customerCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher")
			_customerCollectionViaCustomerServiceSale = CType(info.GetValue("_customerCollectionViaCustomerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerServiceSale")
			_alreadyFetchedCustomerCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerServiceSale")
			' EmployeeCollection is the declared type of six fields. Three of them go through
			' customer sale names rather than employee voucher names, and their keys keep that Via
			' part as written.
			_employeeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")
			_employeeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")
			_employeeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")
			_employeeCollectionViaCustomerSale = CType(info.GetValue("_employeeCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerSale")
			_alreadyFetchedEmployeeCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerSale")
			_employeeCollectionViaCustomerServiceSale = CType(info.GetValue("_employeeCollectionViaCustomerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerServiceSale")
			_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerServiceSale")
			_employeeCollectionViaCustomerAssetSale = CType(info.GetValue("_employeeCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchEmployeeCollectionViaCustomerAssetSale")
			_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale")
			' EmployeePurposeCollection is the declared type of two fields, one through each
			' employee voucher name.
			_employeePurposeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_employeePurposeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			' This is the only EmployeeSalaryCollection field, so its three keys are the only ones
			' here built on that type name.
			_employeeSalaryCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			' PayeeCollection is the declared type of two fields, one through MiscellaneousPayment
			' and one through Withdrawal.
			_payeeCollectionViaMiscellaneousPayment = CType(info.GetValue("_payeeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPayeeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment")
			_payeeCollectionViaWithdrawal = CType(info.GetValue("_payeeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)
			_alwaysFetchPayeeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPayeeCollectionViaWithdrawal")
			_alreadyFetchedPayeeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPayeeCollectionViaWithdrawal")
			' PaymentTypeCollection is the declared type of ten fields, second only to
			' BankAccountCollection, and each has its own key and flag pair.
			_paymentTypeCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher")
			_paymentTypeCollectionViaWithdrawal = CType(info.GetValue("_paymentTypeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaWithdrawal")
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaWithdrawal")
			_paymentTypeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher")
			_paymentTypeCollectionViaVendorReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher")
			_paymentTypeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")
			_paymentTypeCollectionViaMiscellaneousRevenue = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue")
			_paymentTypeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			_paymentTypeCollectionViaMiscellaneousPayment = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment")
			_paymentTypeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher")
			_paymentTypeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")
			' VendorCollection is the declared type of two fields, one through each vendor voucher
			' name.
			_vendorCollectionViaVendorPaymentVoucher = CType(info.GetValue("_vendorCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorPaymentVoucher")
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher")
			_vendorCollectionViaVendorReceiptVoucher = CType(info.GetValue("_vendorCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
			_alwaysFetchVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorReceiptVoucher")
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher")
			_warehouseCollectionViaCustomerSale = CType(info.GetValue("_warehouseCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerSale")
			_alreadyFetchedWarehouseCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerSale")
			' This is the last collection read. At this point 74 collection values and 148 flags
			' have been taken from info, which is 222 keys, and every one of them had to be
			' present for execution to reach this point.
			_warehouseCollectionViaCustomerAssetSale = CType(info.GetValue("_warehouseCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerAssetSale")
			_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale")
			' _account is the only field typed as a single entity rather than a collection. It
			' uses the same GetValue-and-CType pattern, with AccountEntity as the requested type.
			' Its key must exist like all the others, but its stored value may be Nothing.
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' A Nothing stored under "_account" is a valid state. Because AddHandler on a Nothing
			' reference throws NullReferenceException, the test lets an entity without an account
			' still be deserialized, and it simply skips the subscription.
			If (Not _account Is Nothing) Then
				' This constructor calls only the base constructor, so no other constructor of
				' this class runs during deserialization, and the subscription must be made here.
				' Afterwards, every AfterSave raised by the restored account invokes
				' OnEntityAfterSave on this object. The account also keeps a delegate referring to
				' this object for as long as the handler stays attached.
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			' The account has a third flag that no collection has, so it accounts for four keys.
			' With the 222 collection keys, this constructor reads 226 keys of its own, in
			' addition to whatever the base constructor reads.
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			' The account's two fetch flags follow the same naming rule as the collection flags,
			' with Account as the name part.
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' The fixup call comes after the last field assignment. Whatever
			' CommonEntityBase.FixupDeserialization does, it therefore sees every field of this
			' class already restored and the account handler already attached. If it were moved
			' earlier, it would run while later fields still held their default values. The two
			' provider instances are fetched through GetInstance on each deserialization and are
			' passed straight through.
			MyBase.FixupDeserialization(LORLETO.MelvoLor.DAL.HelperClasses.FieldInfoProviderSingleton.GetInstance(), LORLETO.MelvoLor.DAL.HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
		End Sub

#End Region

	End Class
End Namespace
