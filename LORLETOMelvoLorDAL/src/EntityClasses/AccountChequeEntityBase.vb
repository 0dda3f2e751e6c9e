' Declares the abstract, serializable base class for the account cheque entity in an LLBLGen Pro
' data layer. It holds per-instance state for the entity's related collections and shared state
' for custom properties. Each relation follows the same pattern: a typed collection field declared
' WithEvents, followed by two Boolean flags named for always fetching and already having fetched
' it. Until code assigns them, every collection field is Nothing and every flag is False, because
' those are the field defaults in Visual Basic. The class is MustInherit, so only a derived type
' such as AccountChequeEntity can be instantiated.
Imports System
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the <see cref="AccountChequeEntity"/> type
	''' </summary>
	<Serializable()> _
	Public MustInherit Partial Class AccountChequeEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		''' <summary>
		''' WithEvents lets methods of this class handle the collection's events through Handles
		''' clauses. Assigning a new collection to the field detaches those handlers from the old
		''' instance and attaches them to the new one, and setting it to Nothing detaches them.
		''' Because the type is marked Serializable, this field and its flags are part of each
		''' instance's serialized state.
		''' </summary>
		Private WithEvents _customerPaymentVoucher As CustomerPaymentVoucherCollection
		''' <summary>
		''' Starts False for a new instance. Each relation keeps its own pair of flags, so setting
		''' one pair has no effect on any other relation's pair.
		''' </summary>
		Private  _alwaysFetchCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedCustomerPaymentVoucher As Boolean
		''' <summary>
		''' Repeats the triple used for the customer voucher relation: a collection field plus its
		''' always-fetch and already-fetched flags, each pair declared directly after its
		''' collection.
		''' </summary>
		Private WithEvents _employeePaymentVoucher As EmployeePaymentVoucherCollection
		Private  _alwaysFetchEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeSalaryDetail As EmployeeSalaryDetailCollection
		Private  _alwaysFetchEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedEmployeeSalaryDetail As Boolean
		''' <summary>
		''' Same triple pattern again. Here the collection type is MiscellaneousPaymentCollection,
		''' and it starts as Nothing until assigned.
		''' </summary>
		Private WithEvents _miscellaneousPayment As MiscellaneousPaymentCollection
		Private  _alwaysFetchMiscellaneousPayment As Boolean
		Private  _alreadyFetchedMiscellaneousPayment As Boolean
		Private WithEvents _vendorPaymentVoucher As VendorPaymentVoucherCollection
		Private  _alwaysFetchVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedVendorPaymentVoucher As Boolean
		''' <summary>
		''' Last of the six triples whose collection type matches the relation name. From the next
		''' field on, each name has a Via suffix, and its collection type names a different entity
		''' from the relation it is reached through.
		''' </summary>
		Private WithEvents _withdrawal As WithdrawalCollection
		Private  _alwaysFetchWithdrawal As Boolean
		Private  _alreadyFetchedWithdrawal As Boolean
		''' <summary>
		''' The only field typed BankCollection. It is kept separate from the BankAccountCollection
		''' fields that follow.
		''' </summary>
		Private WithEvents _bankCollectionViaVendorPaymentVoucher As BankCollection
		Private  _alwaysFetchBankCollectionViaVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedBankCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' First of six BankAccountCollection fields, one for each Via relation name. Each field
		''' holds its own reference and flags, so the six collections are tracked independently even
		''' though they share one type.
		''' </summary>
		Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _bankAccountCollectionViaWithdrawal As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaWithdrawal As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaWithdrawal As Boolean
		Private WithEvents _bankAccountCollectionViaVendorPaymentVoucher As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaCustomerPaymentVoucher As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaMiscellaneousPayment As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaMiscellaneousPayment As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As BankAccountCollection
		Private  _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		''' <summary>
		''' First of six CashAccountCollection fields, following the same one-per-Via-relation
		''' layout as the bank account fields above.
		''' </summary>
		Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _cashAccountCollectionViaMiscellaneousPayment As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaMiscellaneousPayment As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _cashAccountCollectionViaVendorPaymentVoucher As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerPaymentVoucher As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaWithdrawal As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaWithdrawal As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaWithdrawal As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As CashAccountCollection
		Private  _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		''' <summary>
		''' First of four CurrencyCollection fields. There is no Withdrawal or VendorPaymentVoucher
		''' variant in this group.
		''' </summary>
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As CurrencyCollection
		Private  _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaCustomerPaymentVoucher As CurrencyCollection
		Private  _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaMiscellaneousPayment As CurrencyCollection
		Private  _alwaysFetchCurrencyCollectionViaMiscellaneousPayment As Boolean
		Private  _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As CurrencyCollection
		Private  _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail As Boolean
		''' <summary>
		''' Single CustomerCollection field, reached via the customer voucher relation only.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerPaymentVoucher As CustomerCollection
		Private  _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher As Boolean
		''' <summary>
		''' Two EmployeeCollection fields follow, one via the employee payment voucher relation and
		''' one via the salary detail relation. Each has its own flags.
		''' </summary>
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As EmployeeCollection
		Private  _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As EmployeeCollection
		Private  _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As EmployeePurposeCollection
		Private  _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As EmployeeSalaryCollection
		Private  _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
		''' <summary>
		''' Two PayeeCollection fields, via the withdrawal and miscellaneous payment relations.
		''' </summary>
		Private WithEvents _payeeCollectionViaWithdrawal As PayeeCollection
		Private  _alwaysFetchPayeeCollectionViaWithdrawal As Boolean
		Private  _alreadyFetchedPayeeCollectionViaWithdrawal As Boolean
		Private WithEvents _payeeCollectionViaMiscellaneousPayment As PayeeCollection
		Private  _alwaysFetchPayeeCollectionViaMiscellaneousPayment As Boolean
		Private  _alreadyFetchedPayeeCollectionViaMiscellaneousPayment As Boolean
		''' <summary>
		''' First of six PaymentTypeCollection fields, which cover the same six Via relation names
		''' as the bank account and cash account groups.
		''' </summary>
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaCustomerPaymentVoucher As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaWithdrawal As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaWithdrawal As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaWithdrawal As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _paymentTypeCollectionViaMiscellaneousPayment As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorPaymentVoucher As PaymentTypeCollection
		Private  _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' This pair of flags for the vendor relation has no collection field declared in this
		''' list, unlike the triples above it.
		''' </summary>
		Private  _alwaysFetchVendorCollectionViaVendorPaymentVoucher As Boolean
		Private  _alreadyFetchedVendorCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' Three flags for a single bank account relation with no collection field beside them. All
		''' three are False until set.
		''' </summary>
		Private  _alwaysFetchBankAccount As Boolean
		Private  _alreadyFetchedBankAccount As Boolean
		Private  _bankAccountReturnsNewIfNotFound As Boolean
		''' <summary>
		''' Shared, so a single dictionary serves every instance of this type and its subclasses. It
		''' stays Nothing until some code assigns it. Formatters serialize only instance fields, so
		''' this dictionary is not part of a serialized entity.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Also Shared and Nothing until assigned. The outer key selects an inner string-to-string
		''' dictionary, which allows a separate set of custom properties per outer key.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

	End Class
End Namespace
