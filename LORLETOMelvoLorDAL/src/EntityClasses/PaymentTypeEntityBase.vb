' Holds the state of an abstract, serializable entity base: thirteen WithEvents collection fields
' for related record sets, a pair of Boolean flags for each of those and for many further targets
' named "Via" one of the sets, and two Shared dictionaries of string properties. None of the
' declarations sets a value, so every collection starts as Nothing, every flag as False, and both
' dictionaries as Nothing until something assigns them. Because the class is MustInherit, this
' state only exists inside an instance of a derived class. Each flag pair has its own storage, so
' changing one pair never changes another pair for the same target reached through a different
' name.
Imports System
Imports System.Collections.Generic

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	<Serializable()> _
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase
		''' <summary>
		''' With WithEvents, methods can subscribe to this collection's events through Handles
		''' clauses. Assigning a new collection to the field moves those subscriptions to the new
		''' object, and assigning Nothing drops them, so a replacement collection must be assigned
		''' to the field itself for its events to be handled.
		''' </summary>
		Private WithEvents _bankDepositDetail As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
		''' <summary>
		''' One As Boolean clause types both names, so this line declares two independent Booleans.
		''' For example, _alwaysFetchBankDepositDetail and _alreadyFetchedBankDepositDetail both
		''' start False, and setting one leaves the other unchanged.
		''' </summary>
		Private _alwaysFetchBankDepositDetail, _alreadyFetchedBankDepositDetail As Boolean
		Private WithEvents _customerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
		Private _alwaysFetchCustomerPaymentVoucher, _alreadyFetchedCustomerPaymentVoucher As Boolean
		Private WithEvents _customerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
		Private _alwaysFetchCustomerReceiptVoucher, _alreadyFetchedCustomerReceiptVoucher As Boolean
		Private WithEvents _employeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
		Private _alwaysFetchEmployeePaymentVoucher, _alreadyFetchedEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
		Private _alwaysFetchEmployeeReceiptVoucher, _alreadyFetchedEmployeeReceiptVoucher As Boolean
		Private WithEvents _employeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
		Private _alwaysFetchEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryDetail As Boolean
		Private WithEvents _miscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Private _alwaysFetchMiscellaneousPayment, _alreadyFetchedMiscellaneousPayment As Boolean
		Private WithEvents _miscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Private _alwaysFetchMiscellaneousRevenue, _alreadyFetchedMiscellaneousRevenue As Boolean
		Private WithEvents _pospaymentDetail As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
		Private _alwaysFetchPospaymentDetail, _alreadyFetchedPospaymentDetail As Boolean
		Private WithEvents _vendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
		Private _alwaysFetchVendorPaymentVoucher, _alreadyFetchedVendorPaymentVoucher As Boolean
		Private WithEvents _vendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
		Private _alwaysFetchVendorReceiptVoucher, _alreadyFetchedVendorReceiptVoucher As Boolean
		Private WithEvents _withdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
		Private _alwaysFetchWithdrawal, _alreadyFetchedWithdrawal As Boolean
		''' <summary>
		''' Among the WithEvents collection fields, this is the only one whose name carries a "Via"
		''' part. Its element type, AccountCheque, differs from the Withdrawal name it is reached
		''' through, and its flag pair below follows the same always/already pattern as the others.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaWithdrawal, _alreadyFetchedAccountChequeCollectionViaWithdrawal As Boolean
		''' <summary>
		''' From here to the end of the list, each line is a flag pair named by a target, "Via", and
		''' one of the collection names above. AccountCheque has six such pairs, counting the one
		''' beside its collection field: via Withdrawal, VendorPaymentVoucher,
		''' EmployeePaymentVoucher, EmployeeSalaryDetail, CustomerPaymentVoucher and
		''' MiscellaneousPayment.
		''' </summary>
		Private _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher As Boolean
		Private _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher, _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher As Boolean
		Private _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail, _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail As Boolean
		Private _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher As Boolean
		Private _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment, _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment As Boolean
		Private _alwaysFetchBankCollectionViaVendorReceiptVoucher, _alreadyFetchedBankCollectionViaVendorReceiptVoucher As Boolean
		Private _alwaysFetchBankCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchBankCollectionViaMiscellaneousRevenue, _alreadyFetchedBankCollectionViaMiscellaneousRevenue As Boolean
		Private _alwaysFetchBankCollectionViaVendorPaymentVoucher, _alreadyFetchedBankCollectionViaVendorPaymentVoucher As Boolean
		Private _alwaysFetchBankCollectionViaCustomerReceiptVoucher, _alreadyFetchedBankCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' BankAccount has ten pairs, one for each collection name except BankDepositDetail and
		''' PospaymentDetail. Twelve collection names minus those two gives these ten.
		''' </summary>
		Private _alwaysFetchBankAccountCollectionViaMiscellaneousPayment, _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment As Boolean
		Private _alwaysFetchBankAccountCollectionViaWithdrawal, _alreadyFetchedBankAccountCollectionViaWithdrawal As Boolean
		Private _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue, _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue As Boolean
		Private _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher, _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher, _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail, _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher, _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher As Boolean
		Private _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher As Boolean
		Private _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' BankDeposit has a single pair, reached only through the BankDepositDetail name.
		''' </summary>
		Private _alwaysFetchBankDepositCollectionViaBankDepositDetail, _alreadyFetchedBankDepositCollectionViaBankDepositDetail As Boolean
		''' <summary>
		''' CashAccount has ten pairs, over the same ten intermediate names as BankAccount, listed
		''' in a different order. Because matching is by name, not by position in the list,
		''' reordering these lines changes nothing.
		''' </summary>
		Private _alwaysFetchCashAccountCollectionViaWithdrawal, _alreadyFetchedCashAccountCollectionViaWithdrawal As Boolean
		Private _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher As Boolean
		Private _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher As Boolean
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousPayment, _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment As Boolean
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue, _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue As Boolean
		Private _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail, _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher, _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher, _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher As Boolean
		Private _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher, _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher As Boolean
		''' <summary>
		''' Currency has seven pairs: via CustomerReceiptVoucher, MiscellaneousRevenue,
		''' EmployeeReceiptVoucher, CustomerPaymentVoucher, EmployeeSalaryDetail,
		''' EmployeePaymentVoucher and MiscellaneousPayment.
		''' </summary>
		Private _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher, _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher As Boolean
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue, _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue As Boolean
		Private _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher, _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher As Boolean
		Private _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail, _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail As Boolean
		Private _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher, _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousPayment, _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment As Boolean
		''' <summary>
		''' Customer is reached only through the two customer voucher names, just as Vendor below is
		''' reached only through the two vendor voucher names.
		''' </summary>
		Private _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher, _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher As Boolean
		Private _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher, _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' Employee is reached through three names, EmployeeSalaryDetail, EmployeePaymentVoucher
		''' and EmployeeReceiptVoucher, while EmployeePurpose below uses only the receipt and
		''' payment voucher names.
		''' </summary>
		Private _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail, _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail As Boolean
		Private _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher, _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher As Boolean
		''' <summary>
		''' EmployeeSalary has one pair, through EmployeeSalaryDetail only.
		''' </summary>
		Private _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
		''' <summary>
		''' Payee has two pairs, through MiscellaneousPayment and Withdrawal.
		''' </summary>
		Private _alwaysFetchPayeeCollectionViaMiscellaneousPayment, _alreadyFetchedPayeeCollectionViaMiscellaneousPayment As Boolean
		Private _alwaysFetchPayeeCollectionViaWithdrawal, _alreadyFetchedPayeeCollectionViaWithdrawal As Boolean
		''' <summary>
		''' Pos has one pair, through PospaymentDetail, which is the only target reached through
		''' that name.
		''' </summary>
		Private _alwaysFetchPosCollectionViaPospaymentDetail, _alreadyFetchedPosCollectionViaPospaymentDetail As Boolean
		Private _alwaysFetchVendorCollectionViaVendorPaymentVoucher, _alreadyFetchedVendorCollectionViaVendorPaymentVoucher As Boolean
		Private _alwaysFetchVendorCollectionViaVendorReceiptVoucher, _alreadyFetchedVendorCollectionViaVendorReceiptVoucher As Boolean

		''' <summary>
		''' As a Shared field, this is a single dictionary for the whole class and its derived
		''' classes, so every entity instance sees the same entries. Shared fields are not part of
		''' an instance's serialized state. Once assigned, reading a missing key through the indexer
		''' throws KeyNotFoundException, and adding an existing key throws ArgumentException.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Reaching a value takes two lookups, first an outer key for the inner dictionary and then
		''' an inner key within it. If the outer key is absent, the first lookup fails before the
		''' inner key is ever checked.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


	End Class

End Namespace
