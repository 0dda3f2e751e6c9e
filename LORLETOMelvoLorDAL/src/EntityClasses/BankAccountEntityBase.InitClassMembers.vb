' Puts a newly created bank account entity into a known empty state before any data is loaded into
' it. For each related table it creates an empty typed collection, built with its own entity
' factory, and pairs it with two Boolean fetch flags set to False. The thirteen direct child
' collections are also told that this entity contains them, under the name "BankAccount".
' Collections of other related types and the two single references to an account and a bank get no
' such owner link. Dependency injection and then the completion hook run only after every field is
' set, so both see a fully built object.
#If Not CF Then
#If Not SILVERLIGHT Then
Imports System.Security.Permissions
#End If
#End If

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
Partial Public MustInherit Class BankAccountEntityBase
	Inherits CommonEntityBase

#Region "Init Class Members"
	''' <summary>Initializes the class members</summary>
	Private Sub InitClassMembers()
		' Each collection gets its own new factory instance rather than a shared one. The CType to
		' IEntityFactory makes the call use the collection constructor that takes the library's
		' factory interface. That factory is what the collection uses to create AccountCheque
		' entities when it is filled.
		_accountCheque = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		' Registers this entity as the container of the collection under the name "BankAccount".
		' Through this owner link the library can relate entities placed in the collection back to
		' this bank account. The same literal is used for every direct child collection below, so
		' a change to it has to be made consistently across all of them.
		_accountCheque.SetContainingEntityInfo(Me, "BankAccount")

		' Both flags start False. The alreadyFetched flag is False because the collection was just
		' created and holds no rows from the database. The alwaysFetch flag starts off as well, so
		' a fresh entity carries no standing request to reload this relation.
		_alwaysFetchAccountCheque = False
		_alreadyFetchedAccountCheque = False
		' Same three steps as the cheque collection: a new collection with its own factory, the
		' owner link named "BankAccount", then both fetch flags cleared. Every direct child
		' collection down to withdrawals repeats this order.
		_bankDeposit = New BankDepositCollection(CType(New BankDepositEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_bankDeposit.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchBankDeposit = False
		_alreadyFetchedBankDeposit = False
		' Cash deposits get a collection and flag pair separate from the plain deposits above.
		' Loading one of them therefore never changes the fetched state of the other.
		_bankDepositCash = New BankDepositCashCollection(CType(New BankDepositCashEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_bankDepositCash.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchBankDepositCash = False
		_alreadyFetchedBankDepositCash = False
		' Customers, employees and vendors each have a payment voucher collection and a receipt
		' voucher collection. Each one has its own field and its own flag pair, so the two
		' directions of money for one party are tracked independently.
		_customerPaymentVoucher = New CustomerPaymentVoucherCollection(CType(New CustomerPaymentVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_customerPaymentVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchCustomerPaymentVoucher = False
		_alreadyFetchedCustomerPaymentVoucher = False
		_customerReceiptVoucher = New CustomerReceiptVoucherCollection(CType(New CustomerReceiptVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_customerReceiptVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchCustomerReceiptVoucher = False
		_alreadyFetchedCustomerReceiptVoucher = False
		_employeePaymentVoucher = New EmployeePaymentVoucherCollection(CType(New EmployeePaymentVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_employeePaymentVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchEmployeePaymentVoucher = False
		_alreadyFetchedEmployeePaymentVoucher = False
		_employeeReceiptVoucher = New EmployeeReceiptVoucherCollection(CType(New EmployeeReceiptVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_employeeReceiptVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchEmployeeReceiptVoucher = False
		_alreadyFetchedEmployeeReceiptVoucher = False
		' Salary detail rows are wired to this account the same way as the vouchers. Their owner
		' link also uses "BankAccount", not a salary-specific name.
		_employeeSalaryDetail = New EmployeeSalaryDetailCollection(CType(New EmployeeSalaryDetailEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_employeeSalaryDetail.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchEmployeeSalaryDetail = False
		_alreadyFetchedEmployeeSalaryDetail = False
		_miscellaneousPayment = New MiscellaneousPaymentCollection(CType(New MiscellaneousPaymentEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_miscellaneousPayment.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchMiscellaneousPayment = False
		_alreadyFetchedMiscellaneousPayment = False
		' Miscellaneous revenue is set up after miscellaneous payment. The order carries no
		' dependency, because no step here reads a field set by an earlier step.
		_miscellaneousRevenue = New MiscellaneousRevenueCollection(CType(New MiscellaneousRevenueEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_miscellaneousRevenue.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchMiscellaneousRevenue = False
		_alreadyFetchedMiscellaneousRevenue = False
		_vendorPaymentVoucher = New VendorPaymentVoucherCollection(CType(New VendorPaymentVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_vendorPaymentVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchVendorPaymentVoucher = False
		_alreadyFetchedVendorPaymentVoucher = False
		_vendorReceiptVoucher = New VendorReceiptVoucherCollection(CType(New VendorReceiptVoucherEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_vendorReceiptVoucher.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchVendorReceiptVoucher = False
		_alreadyFetchedVendorReceiptVoucher = False
		' Withdrawals are the last collection to receive an owner link. From the next field on,
		' SetContainingEntityInfo is no longer called.
		_withdrawal = New WithdrawalCollection(CType(New WithdrawalEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_withdrawal.SetContainingEntityInfo(Me, "BankAccount")

		_alwaysFetchWithdrawal = False
		_alreadyFetchedWithdrawal = False
		' None of the collections from here on gets a containing entity, so they carry no owner
		' link back to this bank account. They still get a new factory and both flags cleared, so
		' they start empty and unfetched just like the direct ones.
		_accountChequeCollectionViaEmployeeSalaryDetail = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = False
		' One target type can appear in several fields, each named after a different related
		' table. AccountCheque gets six of them: via salary detail, withdrawal, miscellaneous
		' payment, and the employee, vendor and customer payment vouchers. Each field keeps its
		' own flags, so fetching one leaves the others marked unfetched.
		_accountChequeCollectionViaWithdrawal = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaWithdrawal = False
		_alreadyFetchedAccountChequeCollectionViaWithdrawal = False
		_accountChequeCollectionViaMiscellaneousPayment = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = False
		_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = False
		_accountChequeCollectionViaEmployeePaymentVoucher = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = False
		_accountChequeCollectionViaVendorPaymentVoucher = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = False
		_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = False
		_accountChequeCollectionViaCustomerPaymentVoucher = New AccountChequeCollection(CType(New AccountChequeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = False
		_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = False
		' Bank has five fields, named after miscellaneous revenue, the employee, customer and
		' vendor receipt vouchers, and the vendor payment voucher. Each is built from its own
		' BankEntityFactory instance, and none shares state with the bank reference set near the
		' end.
		_bankCollectionViaMiscellaneousRevenue = New BankCollection(CType(New BankEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchBankCollectionViaMiscellaneousRevenue = False
		_alreadyFetchedBankCollectionViaMiscellaneousRevenue = False
		_bankCollectionViaEmployeeReceiptVoucher = New BankCollection(CType(New BankEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = False
		_bankCollectionViaCustomerReceiptVoucher = New BankCollection(CType(New BankEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchBankCollectionViaCustomerReceiptVoucher = False
		_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = False
		_bankCollectionViaVendorReceiptVoucher = New BankCollection(CType(New BankEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchBankCollectionViaVendorReceiptVoucher = False
		_alreadyFetchedBankCollectionViaVendorReceiptVoucher = False
		_bankCollectionViaVendorPaymentVoucher = New BankCollection(CType(New BankEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchBankCollectionViaVendorPaymentVoucher = False
		_alreadyFetchedBankCollectionViaVendorPaymentVoucher = False
		' CashAccount has eleven fields, the largest group here, one for each related table named
		' in them from miscellaneous revenue through the vendor payment voucher. Each pair of
		' flags is cleared so every one of them starts unfetched.
		_cashAccountCollectionViaMiscellaneousRevenue = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = False
		_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = False
		_cashAccountCollectionViaEmployeeSalaryDetail = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False
		_cashAccountCollectionViaMiscellaneousPayment = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = False
		_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = False
		_cashAccountCollectionViaEmployeeReceiptVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False
		_cashAccountCollectionViaCustomerPaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = False
		_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = False
		_cashAccountCollectionViaWithdrawal = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaWithdrawal = False
		_alreadyFetchedCashAccountCollectionViaWithdrawal = False
		_cashAccountCollectionViaVendorReceiptVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = False
		_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = False
		_cashAccountCollectionViaCustomerReceiptVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = False
		_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = False
		_cashAccountCollectionViaEmployeePaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False
		_cashAccountCollectionViaBankDepositCash = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaBankDepositCash = False
		_alreadyFetchedCashAccountCollectionViaBankDepositCash = False
		_cashAccountCollectionViaVendorPaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = False
		_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = False
		' Currency has nine fields, one named after each related table from which a currency can
		' be read. Both kinds of deposits are included, even though only some direct collections
		' above carry currency in their field names.
		_currencyCollectionViaBankDeposit = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaBankDeposit = False
		_alreadyFetchedCurrencyCollectionViaBankDeposit = False
		_currencyCollectionViaMiscellaneousRevenue = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = False
		_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = False
		_currencyCollectionViaMiscellaneousPayment = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = False
		_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = False
		_currencyCollectionViaEmployeeSalaryDetail = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = False
		_currencyCollectionViaEmployeePaymentVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = False
		_currencyCollectionViaCustomerPaymentVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = False
		_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = False
		_currencyCollectionViaEmployeeReceiptVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = False
		_currencyCollectionViaBankDepositCash = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaBankDepositCash = False
		_alreadyFetchedCurrencyCollectionViaBankDepositCash = False
		_currencyCollectionViaCustomerReceiptVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = False
		_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = False
		' Customer collections exist only for the two customer voucher tables. Employee
		' collections below cover the employee payment voucher, salary detail and employee receipt
		' voucher.
		_customerCollectionViaCustomerPaymentVoucher = New CustomerCollection(CType(New CustomerEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = False
		_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = False
		_customerCollectionViaCustomerReceiptVoucher = New CustomerCollection(CType(New CustomerEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = False
		_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = False
		_employeeCollectionViaEmployeePaymentVoucher = New EmployeeCollection(CType(New EmployeeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = False
		_employeeCollectionViaEmployeeSalaryDetail = New EmployeeCollection(CType(New EmployeeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = False
		_employeeCollectionViaEmployeeReceiptVoucher = New EmployeeCollection(CType(New EmployeeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = False
		' Employee purpose is tied to the two employee voucher tables only. It has no field named
		' after salary detail.
		_employeePurposeCollectionViaEmployeeReceiptVoucher = New EmployeePurposeCollection(CType(New EmployeePurposeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
		_employeePurposeCollectionViaEmployeePaymentVoucher = New EmployeePurposeCollection(CType(New EmployeePurposeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = False
		' EmployeeSalary has a single field, named after the salary detail table.
		_employeeSalaryCollectionViaEmployeeSalaryDetail = New EmployeeSalaryCollection(CType(New EmployeeSalaryEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
		' Payee appears only for miscellaneous payments and withdrawals, the two tables whose
		' names here involve paying out to a payee.
		_payeeCollectionViaMiscellaneousPayment = New PayeeCollection(CType(New PayeeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPayeeCollectionViaMiscellaneousPayment = False
		_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = False
		_payeeCollectionViaWithdrawal = New PayeeCollection(CType(New PayeeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPayeeCollectionViaWithdrawal = False
		_alreadyFetchedPayeeCollectionViaWithdrawal = False
		' PaymentType has ten fields, covering every direct child table except the two deposit
		' tables and the cheque table. Each one keeps its own flag pair like the rest.
		_paymentTypeCollectionViaCustomerPaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = False
		_paymentTypeCollectionViaWithdrawal = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaWithdrawal = False
		_alreadyFetchedPaymentTypeCollectionViaWithdrawal = False
		_paymentTypeCollectionViaVendorReceiptVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = False
		_paymentTypeCollectionViaMiscellaneousPayment = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = False
		_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = False
		_paymentTypeCollectionViaEmployeePaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False
		_paymentTypeCollectionViaEmployeeSalaryDetail = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = False
		_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False
		_paymentTypeCollectionViaMiscellaneousRevenue = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = False
		_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = False
		_paymentTypeCollectionViaVendorPaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = False
		_paymentTypeCollectionViaEmployeeReceiptVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False
		_paymentTypeCollectionViaCustomerReceiptVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = False
		_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = False
		' Vendor collections close the list and cover the two vendor voucher tables. Every
		' collection field has now been created, so none of them is still Nothing when the steps
		' at the end run.
		_vendorCollectionViaVendorPaymentVoucher = New VendorCollection(CType(New VendorEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchVendorCollectionViaVendorPaymentVoucher = False
		_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = False
		_vendorCollectionViaVendorReceiptVoucher = New VendorCollection(CType(New VendorEntityFactory(), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
		_alwaysFetchVendorCollectionViaVendorReceiptVoucher = False
		_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = False
		' A single related entity is not a collection. The field starts as Nothing rather than as
		' an empty object, so code that reads it directly must allow for Nothing until it is
		' assigned or fetched.
		_account = Nothing
		' In LLBLGen's self-servicing pattern, this flag decides whether looking up the related
		' account yields a new empty entity instead of Nothing when no matching row exists. It
		' starts True, while its two fetch flags start False.
		_accountReturnsNewIfNotFound = True
		_alwaysFetchAccount = False
		_alreadyFetchedAccount = False
		' The bank reference follows the same rules as the account reference. It starts as
		' Nothing, returns a new entity when not found, and is marked neither always-fetch nor
		' already-fetched.
		_bank = Nothing
		_bankReturnsNewIfNotFound = True
		_alwaysFetchBank = False
		_alreadyFetchedBank = False


		' Runs only after every collection and reference field has been assigned. Whatever it sets
		' up therefore works on a fully initialized entity rather than on fields still left as
		' Nothing.
		PerformDependencyInjection()		

		' Last step, after injection. The completion hook gives other code a single point to
		' adjust members once both the defaults above and any injected values are in place;
		' changes made there are not overwritten, because nothing runs after it in this method.
		OnInitClassMembersComplete()
	End Sub
#End Region

End Class
End Namespace
