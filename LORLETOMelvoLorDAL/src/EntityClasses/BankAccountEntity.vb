' Declares the per-instance state of an abstract, serializable base class for a bank account
' entity built on the LLBLGen Pro ORM support classes, extending CommonEntityBase. Most related
' data is held as collection fields, each paired with two Boolean flags declared on the next line.
' The collections come in two kinds: direct collections of rows that point at this account, and
' "Via" collections reaching another entity type through one of those intermediate row types. Two
' single related entities, an account and a bank, carry an extra Boolean each next to their flag
' pair. Two Shared dictionaries hold custom property maps that every instance shares.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'BankAccount'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Partial Class BankAccountEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		''' <summary>
		''' Every related set in this region follows one pattern: a WithEvents field holding the
		''' collection, then a line declaring its "always fetch" and "already fetched" flags.
		''' WithEvents lets this class handle the collection's events through Handles clauses on the
		''' field. Boolean fields start as False, so a new instance marks no set as fetched or as
		''' always fetched. A Nothing collection field is a valid state in the language, so code
		''' reading these fields cannot assume they hold an object.
		''' </summary>
		Private WithEvents _accountCheque As AccountChequeCollection
		''' <summary>
		''' Both names share the single "As Boolean" at the end of the line, so both are Boolean.
		''' Renaming or adding a relation means keeping the collection field and its two flags in
		''' step.
		''' </summary>
		Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque As Boolean
		''' <summary>
		''' Deposits and cash deposits are kept in separate collections with separate flags, so
		''' loading or marking one leaves the other unchanged.
		''' </summary>
		Private WithEvents _bankDeposit As BankDepositCollection
		Private _alwaysFetchBankDeposit, _alreadyFetchedBankDeposit As Boolean
		Private WithEvents _bankDepositCash As BankDepositCashCollection
		Private _alwaysFetchBankDepositCash, _alreadyFetchedBankDepositCash As Boolean
		Private WithEvents _customerPaymentVoucher As CustomerPaymentVoucherCollection
		Private _alwaysFetchCustomerPaymentVoucher, _alreadyFetchedCustomerPaymentVoucher As Boolean
		Private WithEvents _customerReceiptVoucher As CustomerReceiptVoucherCollection
		Private _alwaysFetchCustomerReceiptVoucher, _alreadyFetchedCustomerReceiptVoucher As Boolean
		Private WithEvents _employeePaymentVoucher As EmployeePaymentVoucherCollection
		Private _alwaysFetchEmployeePaymentVoucher, _alreadyFetchedEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeReceiptVoucher As EmployeeReceiptVoucherCollection
		Private _alwaysFetchEmployeeReceiptVoucher, _alreadyFetchedEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' Salary detail rows are a direct relation here, and they also act as the intermediate for
		''' several "Via" collections further down.
		''' </summary>
		Private WithEvents _employeeSalaryDetail As EmployeeSalaryDetailCollection
		Private _alwaysFetchEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryDetail As Boolean
		Private WithEvents _miscellaneousPayment As MiscellaneousPaymentCollection
		Private _alwaysFetchMiscellaneousPayment, _alreadyFetchedMiscellaneousPayment As Boolean
		Private WithEvents _miscellaneousRevenue As MiscellaneousRevenueCollection
		Private _alwaysFetchMiscellaneousRevenue, _alreadyFetchedMiscellaneousRevenue As Boolean
		Private WithEvents _vendorPaymentVoucher As VendorPaymentVoucherCollection
		Private _alwaysFetchVendorPaymentVoucher, _alreadyFetchedVendorPaymentVoucher As Boolean
		Private WithEvents _vendorReceiptVoucher As VendorReceiptVoucherCollection
		Private _alwaysFetchVendorReceiptVoucher, _alreadyFetchedVendorReceiptVoucher As Boolean
		''' <summary>
		''' Withdrawal is the last direct collection; the fields after it reach other entity types
		''' through one of the direct row types above.
		''' </summary>
		Private WithEvents _withdrawal As WithdrawalCollection
		Private _alwaysFetchWithdrawal, _alreadyFetchedWithdrawal As Boolean
		''' <summary>
		''' The first "Via" field is another AccountChequeCollection, the same element type as
		''' _accountCheque. This class holds seven AccountChequeCollection fields: one direct field
		''' and six reached through salary detail, withdrawal, miscellaneous payment and the
		''' employee, vendor and customer payment vouchers. Each has its own flags, so setting the
		''' "already fetched" flag for one leaves the other six unchanged.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail, _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _accountChequeCollectionViaWithdrawal As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaWithdrawal, _alreadyFetchedAccountChequeCollectionViaWithdrawal As Boolean
		Private WithEvents _accountChequeCollectionViaMiscellaneousPayment As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment, _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher, _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _accountChequeCollectionViaVendorPaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _accountChequeCollectionViaCustomerPaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher As Boolean
		''' <summary>
		''' Five BankCollection fields follow, one for each intermediate path: miscellaneous
		''' revenue, and the employee, customer and vendor receipt vouchers and the vendor payment
		''' voucher.
		''' </summary>
		Private WithEvents _bankCollectionViaMiscellaneousRevenue As BankCollection
		Private _alwaysFetchBankCollectionViaMiscellaneousRevenue, _alreadyFetchedBankCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _bankCollectionViaCustomerReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaCustomerReceiptVoucher, _alreadyFetchedBankCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _bankCollectionViaVendorReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaVendorReceiptVoucher, _alreadyFetchedBankCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _bankCollectionViaVendorPaymentVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaVendorPaymentVoucher, _alreadyFetchedBankCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaMiscellaneousRevenue As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue, _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail, _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _cashAccountCollectionViaMiscellaneousPayment As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousPayment, _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerPaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher, _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaWithdrawal As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaWithdrawal, _alreadyFetchedCashAccountCollectionViaWithdrawal As Boolean
		Private WithEvents _cashAccountCollectionViaVendorReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher, _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher, _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaBankDepositCash As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaBankDepositCash, _alreadyFetchedCashAccountCollectionViaBankDepositCash As Boolean
		Private WithEvents _cashAccountCollectionViaVendorPaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaBankDeposit As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaBankDeposit, _alreadyFetchedCurrencyCollectionViaBankDeposit As Boolean
		Private WithEvents _currencyCollectionViaMiscellaneousRevenue As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue, _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _currencyCollectionViaMiscellaneousPayment As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousPayment, _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail, _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher, _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaCustomerPaymentVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher, _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _currencyCollectionViaBankDepositCash As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaBankDepositCash, _alreadyFetchedCurrencyCollectionViaBankDepositCash As Boolean
		Private WithEvents _currencyCollectionViaCustomerReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher, _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' Customer rows are reachable only through the two customer voucher types, so there are
		''' two fields.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerPaymentVoucher As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher, _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _customerCollectionViaCustomerReceiptVoucher As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher, _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' Employee rows are reachable through three paths: the payment voucher, the salary detail
		''' and the receipt voucher.
		''' </summary>
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher, _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail, _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' Employee purpose rows come through the two employee voucher types only; there is no
		''' salary detail path.
		''' </summary>
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher As Boolean
		''' <summary>
		''' This is the only collection reached solely through salary detail.
		''' </summary>
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As EmployeeSalaryCollection
		Private _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
		''' <summary>
		''' Payee rows are reachable through miscellaneous payment and withdrawal, the two row types
		''' that are not tied to a customer, employee or vendor voucher.
		''' </summary>
		Private WithEvents _payeeCollectionViaMiscellaneousPayment As PayeeCollection
		Private _alwaysFetchPayeeCollectionViaMiscellaneousPayment, _alreadyFetchedPayeeCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _payeeCollectionViaWithdrawal As PayeeCollection
		Private _alwaysFetchPayeeCollectionViaWithdrawal, _alreadyFetchedPayeeCollectionViaWithdrawal As Boolean
		Private WithEvents _paymentTypeCollectionViaCustomerPaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaWithdrawal As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaWithdrawal, _alreadyFetchedPaymentTypeCollectionViaWithdrawal As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaMiscellaneousPayment As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment, _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail, _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _paymentTypeCollectionViaMiscellaneousRevenue As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue, _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorPaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaCustomerReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' Vendor rows are reachable only through the two vendor voucher types.
		''' </summary>
		Private WithEvents _vendorCollectionViaVendorPaymentVoucher As VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorPaymentVoucher, _alreadyFetchedVendorCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _vendorCollectionViaVendorReceiptVoucher As VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorReceiptVoucher, _alreadyFetchedVendorCollectionViaVendorReceiptVoucher As Boolean
		''' <summary>
		''' A single related entity rather than a collection. It has the same flag pair as the
		''' collections plus _accountReturnsNewIfNotFound, which is declared separately and also
		''' starts as False.
		''' </summary>
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount As Boolean
		''' <summary>
		''' This flag is separate from the fetch flags, so changing it does not mark the account as
		''' fetched, and marking the account as fetched does not change it.
		''' </summary>
		Private _accountReturnsNewIfNotFound As Boolean
		''' <summary>
		''' The bank reference mirrors the account reference, with its own fetch flags and its own
		''' not-found Boolean, so the two related entities can be configured independently.
		''' </summary>
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank As Boolean
		Private _bankReturnsNewIfNotFound As Boolean
		''' <summary>
		''' Shared means one dictionary for the whole type rather than one per instance, so a change
		''' made through any instance is seen by all of them. Standard .NET serialization does not
		''' store Shared fields, so the Serializable attribute does not carry this map with a
		''' serialized entity.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' This is a two-level map: the outer string key selects an inner string-to-string
		''' dictionary. Like the field above it, it is Shared and is not part of an instance's
		''' serialized state.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

	End Class
End Namespace
