' Maps a field name of the payment-type entity to the join relations needed to fetch it, for use
' when building a fetch query. Single-hop names add one relation from the payment type to a table
' that references it. "CollectionVia" names add a two-hop chain: payment type, then a referencing
' table, then the target entity. The chain is linked by table aliases, so the second hop starts
' from the alias the first hop ended on. The method keeps no state, and every call builds and
' returns its own collection.
Imports System
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class PaymentTypeEntityBase
        Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary> Returns the ObjectJoin statements which represent the relations needed for a fetch statement for the field</summary>
		''' <returns>RelationCollection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A fresh collection is made on every call, so callers can add to or change the result
			' without affecting later calls. If the name matches no case, this empty collection is
			' returned, not Nothing.
			Dim toReturn As RelationCollection = New RelationCollection()
			' A name with no matching case adds nothing and falls through to the return. A Nothing
			' argument also matches no case, because VB compares a Nothing string as empty and no
			' case label is empty. Callers get an empty collection and no exception in both
			' situations, so a misspelled field name fails silently.
			Select Case fieldName
				' Each of these twelve single-hop cases adds one relation without aliases. The
				' relations come from the unqualified Relations in this class's scope, and each
				' links the payment type to one referencing table. All of these use a payment-type
				' key except the two noted below.
				Case "BankDepositDetail"
					toReturn.Add(Relations.BankDepositDetailEntityUsingIntPaymentTypeId)
				Case "CustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId)
				Case "CustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId)
				Case "EmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId)
				Case "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId)
				Case "EmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId)
				Case "MiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId)
				Case "MiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId)
				' This relation joins on the POS payment detail's payment-method key, not on a
				' payment-type key. The indirect POS case further down reuses the same relation as
				' its first hop.
				Case "PospaymentDetail"
					toReturn.Add(Relations.PospaymentDetailEntityUsingIntPaymentMethodId)
				Case "VendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId)
				Case "VendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId)
				' Withdrawals are linked through their withdrawal-type key. Every withdrawal-based
				' path in this method uses this relation, including the indirect ones for cheques,
				' bank accounts, cash accounts and payees.
				Case "Withdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingIntWithdrawalTypeId)
				' From here on, each case adds exactly two relations. The first runs from the
				' payment type, aliased "PaymentTypeEntity__", to an intermediate table with its
				' own alias. The second runs from that same alias to the target entity, which is
				' left unaliased. For example, "AccountChequeCollectionViaWithdrawal" gives
				' PaymentTypeEntity__ joined to Withdrawal_ on the withdrawal-type key, then
				' Withdrawal_ joined to the account cheque on the cheque key. The result is a
				' collection of two relations.
				Case "AccountChequeCollectionViaWithdrawal"
					' The end alias given here ("Withdrawal_") must be repeated as the start alias
					' of the next Add. If the two differ, the second join has no aliased table to
					' attach to and the chain breaks. JoinHint.None asks for no join-type
					' override.
					toReturn.Add(Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "PaymentTypeEntity__", "Withdrawal_", JoinHint.None)
					' The second hop comes from the intermediate entity's own Relations, not from
					' this class's. Its end alias is String.Empty, so the target entity joins
					' without an alias, and any filter or sort on the target's fields must not
					' name one.
					toReturn.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
				' Cheques reached through vendor payment vouchers. The intermediate alias
				' "VendorPaymentVoucher_" is also used by the bank, bank-account, cash-account,
				' currency and vendor cases. No clash arises because each call adds only one
				' case's pair.
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				' The bank cases go through the bank key of each intermediate table. Only receipt
				' vouchers, miscellaneous revenue and vendor payment vouchers provide this path
				' here.
				Case "BankCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "BankCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' The bank-account cases use the intermediate table's bank-account key. The first
				' hop is the same payment-type relation as the matching single-hop case above,
				' only aliased.
				Case "BankAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "PaymentTypeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' This is the only path to bank deposits. It passes through the deposit detail
				' rows and then joins on their bank-deposit key.
				Case "BankDepositCollectionViaBankDepositDetail"
					toReturn.Add(Relations.BankDepositDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "BankDepositDetail_", JoinHint.None)
					toReturn.Add(BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId, "BankDepositDetail_", String.Empty, JoinHint.None)
				' The cash-account cases follow the same two-hop pattern and differ only in the
				' intermediate table. The withdrawal path again uses the withdrawal-type key for
				' its first hop.
				Case "CashAccountCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "PaymentTypeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				' The currency cases join each intermediate table to currency on its currency key.
				' Neither withdrawals nor vendor vouchers appear among them.
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				' Customers are reached only through customer payment and receipt vouchers, each
				' joined on the voucher's customer key.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' Employees are reached through salary details and employee vouchers, joined on
				' the employee key.
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' Employee purposes are reached only through employee receipt and payment
				' vouchers.
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' This joins salary detail rows back to their salary header through the
				' employee-salary key.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' Payees can be reached through miscellaneous payments or through withdrawals. The
				' withdrawal variant starts with the withdrawal-type relation rather than a
				' payment-type key.
				Case "PayeeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PayeeCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "PaymentTypeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
				' The first hop reuses the payment-method relation from the single-hop POS case,
				' aliased "PospaymentDetail_". The second hop joins to the POS entity on its POS
				' key.
				Case "PosCollectionViaPospaymentDetail"
					toReturn.Add(Relations.PospaymentDetailEntityUsingIntPaymentMethodId, "PaymentTypeEntity__", "PospaymentDetail_", JoinHint.None)
					toReturn.Add(PospaymentDetailEntityBase.Relations.PosEntityUsingStrPosid, "PospaymentDetail_", String.Empty, JoinHint.None)
				' Vendors are reached through vendor payment or receipt vouchers. This is the last
				' pair of cases, after which unmatched names fall through to the return.
				Case "VendorCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "PaymentTypeEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			End Select
			' The result holds zero, one or two relations depending on which kind of case matched.
			' Callers that add it to a larger query's relations should expect these aliases, and
			' should avoid reusing "PaymentTypeEntity__" or the intermediate aliases for other
			' joins in that query.
			Return toReturn
		End Function

#End Region
    End Class

End Namespace
