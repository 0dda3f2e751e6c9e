' Maps a field name of the bank-account entity to the relations a query must join to reach the
' entities behind that field. The method reads relation objects from the shared Relations members
' of this and related entity base classes and adds them to a collection it creates on each call. A
' name for a directly related entity yields one relation. A name of the form "XCollectionViaY"
' yields two relations that are chained through an aliased intermediate entity Y. The method keeps
' no state of its own between calls, so callers need no particular call order.
Imports System
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Custom Functions"
		''' <summary>Creates a new RelationCollection instance with all relations for the entity specified and the field specified.</summary>
		''' <param name="fieldName">Name of the field which maps onto a property.</param>
		''' <returns>RelationCollection if found, otherwise an empty collection.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' A new collection is built on every call, so a caller may add to or alter the result
			' without affecting what any other caller receives.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection

			' The field name is compared against fixed literals. At most one branch runs, and
			' there is no Case Else, so a name that matches nothing falls through and leaves the
			' collection empty.
			Select Case fieldName
				' The first two single-hop branches use relations keyed on an account id and a
				' bank id. The single-hop branches after them use relations keyed on a
				' bank-account id.
				Case "Account"
					' Unlike the two-relation branches below, this call passes no alias arguments.
					' The relation therefore joins the entities under their plain names.
					relations.Add(BankAccountEntityBase.Relations.AccountEntityUsingStrAccountId)
				Case "Bank"
					relations.Add(BankAccountEntityBase.Relations.BankEntityUsingStrBankId)
				' From this branch through "Withdrawal", each relation name ends in
				' UsingStrBankAccountId. Each one links the bank account to a dependent entity by
				' that entity's bank-account id, giving one join per field name.
				Case "AccountCheque"
					relations.Add(BankAccountEntityBase.Relations.AccountChequeEntityUsingStrBankAccountId)
				' Like the other single-hop branches, this one adds exactly one relation. For
				' example, GetRelationsForField("BankDeposit") returns a collection whose count is
				' 1.
				Case "BankDeposit"
					relations.Add(BankAccountEntityBase.Relations.BankDepositEntityUsingStrBankAccountId)
				Case "BankDepositCash"
					relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId)
				Case "CustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId)
				Case "CustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId)
				' The employee voucher, salary-detail and miscellaneous branches below follow the
				' same one-relation pattern. Only the relation property that is read differs from
				' branch to branch.
				Case "EmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId)
				Case "EmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId)
				Case "EmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId)
				Case "MiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId)
				Case "MiscellaneousRevenue"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId)
				' Vendor voucher relations are listed here as single hops. The same relations
				' reappear later as the first hop of the VendorCollection, PaymentTypeCollection,
				' BankCollection and CashAccountCollection routes.
				Case "VendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId)
				Case "VendorReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId)
				' This is the last single-hop branch. Every Case after it builds a two-step path
				' instead.
				Case "Withdrawal"
					relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId)
				' Each "XCollectionViaY" name is answered with two joins: bank account to Y, then
				' Y to X. The first Add aliases the bank account as "BankAccountEntity__" and Y as
				' "Y_". The second Add starts from that same "Y_" alias, which ties the second
				' join to the rows reached by the first.
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					' This first hop reuses the same relation object as the single-hop
					' "EmployeeSalaryDetail" branch. Only the aliases and the join hint are added
					' here.
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					' The start alias must match the end alias of the previous Add exactly, or the
					' second join would not continue from the intermediate entity. String.Empty
					' leaves the target entity without an alias.
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' The cheque routes differ only in the intermediate entity. Each route reaches the
				' cheque through that intermediate's UsingStrChequeId relation, not through the
				' bank account's own single-hop AccountCheque relation.
				Case "AccountChequeCollectionViaWithdrawal"
					relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "BankAccountEntity__", "Withdrawal_", JoinHint.None)
					relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
				' JoinHint.None is passed on both hops of every route. No join type is requested,
				' so the choice is left to the library's default handling.
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' The "VendorPaymentVoucher_" alias appears in several Cases, but only one Case
				' runs per call, so the alias is never used twice within a single collection.
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				' The Bank routes go through receipt and revenue entities and vendor payment
				' vouchers. Each reaches the bank through the intermediate's own UsingStrBankId
				' relation.
				Case "BankCollectionViaMiscellaneousRevenue"
					' Example: "BankCollectionViaMiscellaneousRevenue" yields BankAccountEntity__
					' to MiscellaneousRevenue_, then MiscellaneousRevenue_ to the bank entity with
					' no alias, for a count of 2.
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					relations.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "BankCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaCustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaVendorReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					relations.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaVendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					relations.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' The CashAccount routes all end with a relation named UsingStrCashAccountId on
				' the intermediate entity. Only the intermediate entity and its alias change
				' between these Cases.
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					relations.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaMiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					relations.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					relations.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaWithdrawal"
					relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "BankAccountEntity__", "Withdrawal_", JoinHint.None)
					relations.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaVendorReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' BankDepositCash appears as an intermediate only in the CashAccount and Currency
				' routes. It follows the same two-step alias pattern as the voucher entities.
				Case "CashAccountCollectionViaBankDepositCash"
					relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankAccountEntity__", "BankDepositCash_", JoinHint.None)
					relations.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' The Currency routes each end with the intermediate's UsingStrCurrencyId
				' relation. BankDeposit is the only intermediate used by this group that is used
				' by no other CollectionVia group here.
				Case "CurrencyCollectionViaBankDeposit"
					' Worked trace for "CurrencyCollectionViaBankDeposit": the first Add joins
					' BankAccountEntity__ to BankDeposit_. The second Add joins BankDeposit_ to
					' the currency, which has no alias. The returned collection holds 2 relations
					' in that order.
					relations.Add(BankAccountEntityBase.Relations.BankDepositEntityUsingStrBankAccountId, "BankAccountEntity__", "BankDeposit_", JoinHint.None)
					relations.Add(BankDepositEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDeposit_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					relations.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					relations.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' The ordering of Cases has no effect on the result, because at most one Case body
				' runs for any field name.
				Case "CurrencyCollectionViaBankDepositCash"
					relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankAccountEntity__", "BankDepositCash_", JoinHint.None)
					relations.Add(BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' The Customer routes are reached only through customer vouchers. Each uses the
				' voucher's UsingStrCustomerId relation as the second hop.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' The Employee routes start from employee vouchers or salary details. Each ends
				' with that entity's UsingStrEmployeeId relation.
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' The EmployeePurpose routes exist only via the two employee voucher entities.
				' Each uses the UsingStrEmployeePurposeId relation as the second hop.
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' This is the only route to the salary entity. It goes through the salary detail's
				' UsingStrEmployeeSalaryId relation.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' The Payee routes go through miscellaneous payments and withdrawals. Each ends
				' with the intermediate's UsingStrPayeeId relation.
				Case "PayeeCollectionViaMiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					relations.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PayeeCollectionViaWithdrawal"
					relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "BankAccountEntity__", "Withdrawal_", JoinHint.None)
					relations.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
				' The PaymentType routes use relations whose names carry an Int prefix rather than
				' Str. Their second hops are keyed on an integer-named id, unlike the other
				' routes.
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					relations.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				' Unlike the other PaymentType routes, the withdrawal route's second hop is the
				' relation named UsingIntWithdrawalTypeId, not UsingIntPaymentTypeId.
				Case "PaymentTypeCollectionViaWithdrawal"
					relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "BankAccountEntity__", "Withdrawal_", JoinHint.None)
					relations.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					relations.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					relations.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					relations.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					relations.Add(BankAccountEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "BankAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				' The remaining PaymentType branches keep the standard pattern: a voucher or
				' detail alias as the first-hop end, then the UsingIntPaymentTypeId relation from
				' that alias.
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' The Vendor routes go through vendor payment and receipt vouchers. Each ends with
				' the voucher's UsingStrVendorId relation.
				Case "VendorCollectionViaVendorPaymentVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' This is the final Case. A field name not listed in any Case, including Nothing
				' (which Visual Basic compares as an empty string), matches none of the literals
				' and adds nothing.
				Case "VendorCollectionViaVendorReceiptVoucher"
					relations.Add(BankAccountEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "BankAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					relations.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			End Select

			' The result holds 0, 1 or 2 relations. When there are two, they are in path order,
			' starting at the bank account.
			Return relations
		End Function
#End Region

	End Class
End Namespace
