' Declares the abstract base for the CashAccount entity on top of the LLBLGen Pro ORM support
' classes. It holds one collection field for each set of related entities and a single reference
' to a related AccountEntity. A shared constructor fills the custom property hashtables once per
' type, before any instance exists. Each instance constructor runs the CommonEntityBase
' constructor first and then hands off to InitClassEmpty or InitClassFetch, so anything beyond
' base construction is delegated to those two routines. The class is MustInherit, so only a
' derived class can be instantiated.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'CashAccount'. This class is generated.</summary>
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Private/Protected Class Member Variables"

		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembersCustom
		' __LLBLGENPRO_USER_CODE_REGION_END
		
#End Region


		''' <summary>
		''' The thirteen collections from here through _withdrawal have no Via part in their names,
		''' and each has its own element type. Because they are declared WithEvents, a Handles
		''' clause in another part of this partial class can bind to their events. VB moves such
		''' handlers to the new instance whenever one of these fields is reassigned.
		''' </summary>
		Private WithEvents _customerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
		Private WithEvents _customerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
		Private WithEvents _customerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
		Private WithEvents _customerSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
		Private WithEvents _customerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection
		Private WithEvents _employeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
		Private WithEvents _employeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
		Private WithEvents _employeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
		Private WithEvents _miscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Private WithEvents _miscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Private WithEvents _vendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
		Private WithEvents _vendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
		Private WithEvents _withdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
		''' <summary>
		''' From here on, field names follow a TargetCollectionViaIntermediate pattern, so one
		''' collection type can back several fields. These six all use AccountChequeCollection and
		''' differ only in the type named after Via. They must stay distinct fields, because each
		''' name identifies a different route.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		''' <summary>
		''' Five BankCollection fields follow, one for each type named after Via. Each is a separate
		''' field even though all five share one element type.
		''' </summary>
		Private WithEvents _bankCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		''' <summary>
		''' BankAccountCollection has eleven fields, the largest group here. BankDepositCash appears
		''' as a Via part here and again in _currencyCollectionViaBankDepositCash, but the class has
		''' no direct collection field for it.
		''' </summary>
		Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaBankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		''' <summary>
		''' Eight CurrencyCollection fields follow the same pattern. Their Via parts mix voucher,
		''' salary, miscellaneous and bank deposit types.
		''' </summary>
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaBankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private WithEvents _currencyCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		''' <summary>
		''' All five CustomerCollection fields have Via parts that start with Customer: payment and
		''' receipt vouchers plus the three sale types.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		''' <summary>
		''' Of the six EmployeeCollection fields, three reach Employee through the customer sale
		''' types rather than through employee vouchers or salary detail.
		''' </summary>
		Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaCustomerServiceSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		''' <summary>
		''' The EmployeePurpose, EmployeeSalary and Payee fields are small groups of one or two.
		''' Each name pairs the target type with one Via type.
		''' </summary>
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
		Private WithEvents _payeeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
		Private WithEvents _payeeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
		''' <summary>
		''' PaymentTypeCollection has ten fields, the second largest group. Every Via part here also
		''' appears as the element type of a direct collection above.
		''' </summary>
		Private WithEvents _paymentTypeCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		''' <summary>
		''' The Vendor and Warehouse groups have two fields each. Warehouse is reached only through
		''' CustomerSale and CustomerAssetSale.
		''' </summary>
		Private WithEvents _vendorCollectionViaVendorPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Private WithEvents _vendorCollectionViaVendorReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Private WithEvents _warehouseCollectionViaCustomerSale As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		Private WithEvents _warehouseCollectionViaCustomerAssetSale As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
		''' <summary>
		''' This field holds a single AccountEntity rather than a collection, so each cash account
		''' refers to at most one related account. It is declared WithEvents like the collections.
		''' </summary>
		Private WithEvents _account As AccountEntity

#Region "Custom Property Hashtable Setup"
		''' <summary>Fills the custom properties hashtables</summary>
		Shared Sub New()
			' A Shared Sub New runs once per type, before the first instance is created or any
			' shared member is used. As a result, the hashtables are filled before any instance
			' constructor below can reach them.
			SetupCustomPropertyHashtables()
		End Sub
#End Region

		''' <summary>CTor.</summary>
		Public Sub New()
			' The call to MyBase.New must be the first statement. This lets CommonEntityBase
			' finish its own setup before InitClassEmpty works on this class.
			MyBase.New()
			' Nothing is passed as the argument, and no key is supplied. The new entity therefore
			' starts empty, with nothing to fetch by.
			InitClassEmpty(Nothing)
		End Sub


		''' <summary> CTor</summary>
		''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
		Public Sub New(ByVal strCashAccountId As String)
			' MyBase.New comes before InitClassFetch for the same reason as in the empty
			' constructor: the base class must be set up before this class's initialisation runs.
			MyBase.New()
			' The three key-taking constructors all call InitClassFetch with the key in the first
			' slot. They differ only in whether they fill the validator slot or the prefetch path
			' slot. This one-argument form leaves both slots as Nothing.
			InitClassFetch(strCashAccountId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		Public Sub New(ByVal strCashAccountId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			' New("X", path) becomes InitClassFetch("X", Nothing, path), which fills only the
			' third slot.
			InitClassFetch(strCashAccountId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
		''' <param name="validator">The custom validator object for this CashAccountEntity</param>
		Public Sub New(ByVal strCashAccountId As String, ByVal validator As IValidator)
			MyBase.New()
			' A literal Nothing as the second argument converts equally well to IPrefetchPath and
			' IValidator. VB therefore reports such a call as ambiguous between this overload and
			' the previous one. Callers should pass a typed variable, or use the one-argument
			' constructor when neither value is wanted.
			InitClassFetch(strCashAccountId, validator, Nothing)
		End Sub

	End Class
End Namespace
