' Builds every related-entity collection that a payment-type entity holds and resets the two
' Boolean flags kept beside each one. It then hands off to dependency injection and a completion
' hook. Twelve collections hold records of the kinds that refer to this entity directly, and each
' is told that Me is its container under the name "PaymentType". The other fifty-two collections
' are each named for a target type "Via" one of those twelve record kinds. Those are only created
' and flagged, with no containing-entity link. Each collection is built with its own entity
' factory, and the two closing calls run only after all sixty-four collection fields are assigned.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary> Private method which initializes the sub-Collections with the correct containing entity</summary>
		Private Sub InitClassMembers()

			' Each collection is constructed around a new entity factory, widened with CType to
			' the LLBLGen IEntityFactory interface that the collection constructor takes. The
			' factory is what the collection uses to create entities, so its type must match the
			' collection's entity type, as it does in every pair in this method. The fully
			' qualified names resolve to the same types that the Imports at the top bring in, so
			' either form may be used.
			_bankDepositDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositDetailEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			' Registers Me as the owner of this collection under the name "PaymentType". Member
			' entities use that name to refer back to their owner. The same literal is passed for
			' all twelve directly related collections, so renaming that relation means changing
			' every one of these calls together.
			_bankDepositDetail.SetContainingEntityInfo(Me, "PaymentType")
			' Every collection field in this method has a matching pair of flags. Both are cleared
			' in the same step that creates the collection, so a newly assigned collection never
			' inherits flag values left over from one it replaced.
			_alwaysFetchBankDepositDetail = False
			_alreadyFetchedBankDepositDetail = False

			' Customer payment vouchers and customer receipt vouchers are held in two separate
			' collections of different types, each with its own factory and its own
			' SetContainingEntityInfo call.
			_customerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerPaymentVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			' The containing-entity call must come after the collection is assigned to the field,
			' since it is made on the new instance. Calling it before the assignment would
			' register Me on whatever collection the field held previously.
			_customerPaymentVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchCustomerPaymentVoucher = False
			_alreadyFetchedCustomerPaymentVoucher = False

			_customerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReceiptVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_customerReceiptVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchCustomerReceiptVoucher = False
			_alreadyFetchedCustomerReceiptVoucher = False

			' Employee payment and receipt vouchers follow the same four-step pattern as the
			' customer vouchers: create with a factory, link to Me, then clear both flags.
			_employeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_employeePaymentVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePaymentVoucher = False

			_employeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeReceiptVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_employeeReceiptVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeReceiptVoucher = False

			' Salary detail records are another directly related kind. Three of the indirect
			' collections further down are reached through them: employees, employee salaries and,
			' together with the other record kinds, accounts and currencies.
			_employeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_employeeSalaryDetail.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryDetail = False

			' Miscellaneous payments and miscellaneous revenues are two distinct record kinds with
			' separate collections. The indirect collections below treat them separately too, for
			' example one bank-account collection via each.
			_miscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_miscellaneousPayment.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchMiscellaneousPayment = False
			_alreadyFetchedMiscellaneousPayment = False

			_miscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_miscellaneousRevenue.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchMiscellaneousRevenue = False
			_alreadyFetchedMiscellaneousRevenue = False

			' POS payment detail records are reached only by the single POS collection further
			' down. No account, bank or currency collection goes through them.
			_pospaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PospaymentDetailEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_pospaymentDetail.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchPospaymentDetail = False
			_alreadyFetchedPospaymentDetail = False

			' Vendor payment and receipt vouchers mirror the customer and employee voucher pairs
			' above. Each gets its own collection and containing-entity link.
			_vendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorPaymentVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_vendorPaymentVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchVendorPaymentVoucher = False
			_alreadyFetchedVendorPaymentVoucher = False

			_vendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorReceiptVoucherEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_vendorReceiptVoucher.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchVendorReceiptVoucher = False
			_alreadyFetchedVendorReceiptVoucher = False

			' Withdrawal closes the twelve directly related collections. Every one of them, from
			' _bankDepositDetail down to this one, gets the SetContainingEntityInfo call, and none
			' of the collections after this block do. If this method runs on an entity whose
			' _withdrawal already holds entities, the field is pointed at a new collection and the
			' old instance is no longer reachable through it.
			_withdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.WithdrawalEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_withdrawal.SetContainingEntityInfo(Me, "PaymentType")
			_alwaysFetchWithdrawal = False
			_alreadyFetchedWithdrawal = False

			' From here on, each field name pairs a target type with one of the twelve record
			' kinds above through the "Via" suffix. These collections are created and their flags
			' cleared, but this method links none of them to Me. The factory is written without
			' parentheses, which in Visual Basic calls the same parameterless constructor as the
			' "New ...EntityFactory()" form used above.
			_accountChequeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaWithdrawal = False
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = False
			' This is a second AccountChequeCollection, separate from the one just above. There
			' are six AccountChequeCollection instances in all, one each via withdrawals, vendor
			' payment vouchers, employee payment vouchers, salary details, customer payment
			' vouchers and miscellaneous payments. Because each is its own New instance, filling
			' or clearing one leaves the other five untouched.
			_accountChequeCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = False
			_accountChequeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = False
			_accountChequeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = False
			_accountChequeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = False
			_accountChequeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = False
			' Five BankCollection instances start here, one via each of vendor receipt vouchers,
			' employee receipt vouchers, miscellaneous revenues, vendor payment vouchers and
			' customer receipt vouchers. As with the cheque collections, they share a type but not
			' an instance.
			_bankCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = False
			_bankCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = False
			_bankCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = False
			_bankCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = False
			_bankCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = False
			' Ten BankAccountCollection instances follow. There is one via each of the twelve
			' record kinds except bank deposit detail and POS payment detail, which have no
			' bank-account collection here.
			_bankAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = False
			_bankAccountCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaWithdrawal = False
			_alreadyFetchedBankAccountCollectionViaWithdrawal = False
			_bankAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = False
			_bankAccountCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = False
			_bankAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = False
			_bankAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = False
			_bankAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = False
			_bankAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = False
			_bankAccountCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = False
			_bankAccountCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = False
			' This is the only collection reached through bank deposit detail records, so it has
			' no siblings of the same type in this method.
			_bankDepositCollectionViaBankDepositDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchBankDepositCollectionViaBankDepositDetail = False
			_alreadyFetchedBankDepositCollectionViaBankDepositDetail = False
			' Ten CashAccountCollection instances follow. They cover exactly the same ten
			' intermediate record kinds as the bank-account collections above, though they are
			' listed in a different order.
			_cashAccountCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaWithdrawal = False
			_alreadyFetchedCashAccountCollectionViaWithdrawal = False
			_cashAccountCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = False
			_cashAccountCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = False
			_cashAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = False
			_cashAccountCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = False
			_cashAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False
			_cashAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False
			_cashAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False
			_cashAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = False
			_cashAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = False
			' Seven CurrencyCollection instances start here. Unlike the account collections, none
			' is built via withdrawals, vendor payment vouchers or vendor receipt vouchers. So of
			' the ten kinds covering accounts, 10 - 3 = 7 have a currency collection.
			_currencyCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = False
			_currencyCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = False
			_currencyCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = False
			_currencyCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = False
			_currencyCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = False
			_currencyCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = False
			_currencyCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = False
			' Two CustomerCollection instances, one via customer payment vouchers and one via
			' customer receipt vouchers, match the two customer voucher kinds created directly
			' above.
			_customerCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = False
			_customerCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = False
			' Three EmployeeCollection instances, via salary details, payment vouchers and receipt
			' vouchers, cover all three employee-related record kinds among the twelve.
			_employeeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = False
			_employeeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = False
			_employeeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = False
			' Employee purpose collections exist only via the two employee voucher kinds. No
			' purpose collection goes through salary details.
			_employeePurposeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_employeePurposeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			' This is the only salary collection, reached through salary detail records alone.
			_employeeSalaryCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			' Two PayeeCollection instances, via miscellaneous payments and via withdrawals, are
			' the only record kinds here that lead to payees.
			_payeeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = False
			_payeeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchPayeeCollectionViaWithdrawal = False
			_alreadyFetchedPayeeCollectionViaWithdrawal = False
			' This is the single collection that goes through POS payment detail records.
			_posCollectionViaPospaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PosEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchPosCollectionViaPospaymentDetail = False
			_alreadyFetchedPosCollectionViaPospaymentDetail = False
			' Two VendorCollection instances, via vendor payment vouchers and vendor receipt
			' vouchers, match the two vendor voucher kinds among the direct collections.
			_vendorCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = False
			' This is the last of the indirect collections. The count is 6 + 5 + 10 + 1 + 10 + 7 +
			' 2 + 3 + 2 + 1 + 2 + 1 + 2 = 52. With the twelve direct ones, that makes sixty-four
			' collection fields and 128 flags, all assigned before the two calls below.
			_vendorCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			_alwaysFetchVendorCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = False

			' This call is made only after every collection field in this method has been
			' assigned, so none of them is still Nothing when it runs. Moving it above any
			' assignment would break that, and a later assignment would also replace whatever
			' instance the field held during the call.
			PerformDependencyInjection()
			' This is called last, after dependency injection, so code reached through it sees
			' both the newly built collections and anything the injection step set on this entity.
			' Adding new fields after this call would leave them unset while that code runs.
			OnInitClassMembersComplete()
		End Sub

	End Class
End Namespace
