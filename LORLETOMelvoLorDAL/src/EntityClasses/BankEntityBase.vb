' Defines the abstract, serializable base for the Bank entity, built on CommonEntityBase. A shared
' constructor calls SetupCustomPropertyHashtables once for the whole type, before any instance
' exists. Each instance constructor picks one of two start-up routes: InitClassEmpty, which takes
' no key, or InitClassFetch, which takes a key, a validator and a prefetch path in that order,
' with Nothing filling any argument the overload does not take. The rest of the class declares
' class-wide custom-property dictionaries and, for each related collection, a WithEvents field
' with its own pair of Boolean flags.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'Bank'.</summary>
	<Serializable()>
	Public MustInherit Partial Class BankEntityBase
		Inherits CommonEntityBase
		
		''' <summary>
		''' The runtime runs a shared constructor once per application domain, before the first
		''' instance is built or a shared member is read. So SetupCustomPropertyHashtables has
		''' already run by the time any constructor below executes.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary>Default constructor. </summary>
		Public Sub New()
			' This is the only constructor that passes no key, so it is the only path that does
			' not go through InitClassFetch; its single argument is Nothing.
			Me.InitClassEmpty(Nothing)
		End Sub
		
		''' <summary>Constructor which initializes the entity with the entity with the specified string value.</summary>
		''' <param name="strBankId">The value for the PK field of Bank, which has to be looked up in the persistent storage.</param>
		Public Sub New(ByVal strBankId As String)
			' Passes Nothing for both the validator and prefetch-path arguments. From the two
			' overloads below, the argument order is key, validator, then prefetch path.
			Me.InitClassFetch(strBankId, Nothing, Nothing)
		End Sub

		''' <summary>Constructor which initializes the entity with the entity with the specified string value.</summary>
		''' <param name="strBankId">The value for the PK field of Bank, which has to be looked up in the persistent storage.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching</param>
		Public Sub New(ByVal strBankId As String, ByVal prefetchPathToUse As IPrefetchPath)
			' Same call as the key-only overload, except the prefetch path is forwarded in third
			' position and the validator stays Nothing.
			Me.InitClassFetch(strBankId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>Constructor which initializes the entity with the entity with the specified string value.</summary>
		''' <param name="strBankId">The value for the PK field of Bank, which has to be looked up in the persistent storage.</param>
		''' <param name="validator">The IValidator instance to connect to the entity</param>
		Public Sub New(ByVal strBankId As String, ByVal validator As IValidator)
			' Because this overload and the prefetch-path overload both take a String plus a
			' reference type, a call such as New BankEntity("X", Nothing) cannot pick between them
			' and VB reports an ambiguity. The caller must type the second argument, for example
			' CType(Nothing, IValidator).
			Me.InitClassFetch(strBankId, validator, Nothing)
		End Sub
		
		''' <summary>
		''' Declared Shared, so every Bank instance reads the same dictionary. Shared fields are not
		''' written out when an instance is serialized, even though the class is marked
		''' Serializable.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Nested map from a string to its own string-to-string dictionary. Like the field above,
		''' it is shared by all instances and is not part of serialized instance state.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		''' <summary>
		''' WithEvents lets Handles clauses bind to this collection's events. Assigning a different
		''' collection to the field moves those handlers from the old collection to the new one, and
		''' assigning Nothing detaches them.
		''' </summary>
		Private WithEvents _bankAccount As BankAccountCollection
		''' <summary>
		''' Each collection field is followed by two Booleans declared on one line, named
		''' alwaysFetch and alreadyFetched, and every pair below follows this pattern. Both start as
		''' False in a new instance.
		''' </summary>
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount As Boolean
		Private WithEvents _customerReceiptVoucher As CustomerReceiptVoucherCollection
		Private _alwaysFetchCustomerReceiptVoucher, _alreadyFetchedCustomerReceiptVoucher As Boolean
		Private WithEvents _employeeReceiptVoucher As EmployeeReceiptVoucherCollection
		Private _alwaysFetchEmployeeReceiptVoucher, _alreadyFetchedEmployeeReceiptVoucher As Boolean
		Private WithEvents _miscellaneousRevenue As MiscellaneousRevenueCollection
		Private _alwaysFetchMiscellaneousRevenue, _alreadyFetchedMiscellaneousRevenue As Boolean
		Private WithEvents _paymentVoucher As PaymentVoucherCollection
		Private _alwaysFetchPaymentVoucher, _alreadyFetchedPaymentVoucher As Boolean
		Private WithEvents _receiptVoucher As ReceiptVoucherCollection
		Private _alwaysFetchReceiptVoucher, _alreadyFetchedReceiptVoucher As Boolean
		Private WithEvents _vendorPaymentVoucher As VendorPaymentVoucherCollection
		Private _alwaysFetchVendorPaymentVoucher, _alreadyFetchedVendorPaymentVoucher As Boolean
		Private WithEvents _vendorReceiptVoucher As VendorReceiptVoucherCollection
		Private _alwaysFetchVendorReceiptVoucher, _alreadyFetchedVendorReceiptVoucher As Boolean
		''' <summary>
		''' This starts the three AccountCollection fields. The type alone does not tell them apart,
		''' so any code that reads or assigns them must pick the field by name.
		''' </summary>
		Private WithEvents _accountCollectionViaPaymentVoucher As AccountCollection
		Private _alwaysFetchAccountCollectionViaPaymentVoucher, _alreadyFetchedAccountCollectionViaPaymentVoucher As Boolean
		Private WithEvents _accountCollectionViaReceiptVoucher As AccountCollection
		Private _alwaysFetchAccountCollectionViaReceiptVoucher, _alreadyFetchedAccountCollectionViaReceiptVoucher As Boolean
		Private WithEvents _accountCollectionViaBankAccount As AccountCollection
		Private _alwaysFetchAccountCollectionViaBankAccount, _alreadyFetchedAccountCollectionViaBankAccount As Boolean
		Private WithEvents _accountChequeCollectionViaVendorPaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher, _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' This is one of six BankAccountCollection fields, counting _bankAccount above. Swapping
		''' one for another compiles cleanly, so edits here must keep the field names matched to
		''' their uses.
		''' </summary>
		Private WithEvents _bankAccountCollectionViaCustomerReceiptVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher, _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaMiscellaneousRevenue As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue, _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _bankAccountCollectionViaVendorPaymentVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaVendorReceiptVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' This starts the five CashAccountCollection fields, which share one type and differ only
		''' by field name.
		''' </summary>
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaMiscellaneousRevenue As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue, _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _cashAccountCollectionViaVendorReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher, _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher, _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaVendorPaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher, _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher As Boolean
		''' <summary>
		''' This starts the five CurrencyCollection fields. Like the other same-typed groups, each
		''' has its own independent pair of flags, so setting one pair does not touch the others.
		''' </summary>
		Private WithEvents _currencyCollectionViaReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaReceiptVoucher, _alreadyFetchedCurrencyCollectionViaReceiptVoucher As Boolean
		Private WithEvents _currencyCollectionViaPaymentVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPaymentVoucher, _alreadyFetchedCurrencyCollectionViaPaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _currencyCollectionViaMiscellaneousRevenue As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue, _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _currencyCollectionViaCustomerReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher, _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher As Boolean
		''' <summary>
		''' CustomerCollection, EmployeeCollection and EmployeePurposeCollection each appear once
		''' here, so for these three the type alone identifies the field.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerReceiptVoucher As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher, _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' This starts the five PaymentTypeCollection fields, again told apart only by the name
		''' that follows the type.
		''' </summary>
		Private WithEvents _paymentTypeCollectionViaVendorReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaVendorPaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaMiscellaneousRevenue As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue, _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue As Boolean
		Private WithEvents _paymentTypeCollectionViaCustomerReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' These are the two VendorCollection fields, the last collection and flag declarations in
		''' the class.
		''' </summary>
		Private WithEvents _vendorCollectionViaVendorReceiptVoucher As VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorReceiptVoucher, _alreadyFetchedVendorCollectionViaVendorReceiptVoucher As Boolean
		Private WithEvents _vendorCollectionViaVendorPaymentVoucher As VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorPaymentVoucher, _alreadyFetchedVendorCollectionViaVendorPaymentVoucher As Boolean
#End Region
	End Class
End Namespace
