' Maps the name of a related field on the cash account entity to the LLBLGen Pro relations needed
' to join from the cash account to that related data, so a fetch can follow the link. Fifteen
' names are direct relations, each answered with a single relation taken from this class's own
' Relations. Every other name is a two-hop path: the first relation runs from the cash account to
' an intermediate voucher, sale or payment entity, and the second runs from that intermediate
' entity to the target, taken from the intermediate entity's own base class. Aliases tie the two
' hops together, and the method keeps no state between calls. A name that matches no case gets an
' empty collection.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>Returns the relations needed to fetch the related entities or collections with the field name specified.</summary>
		''' <param name="fieldName">Name of the related field.</param>
		''' <returns>The relations for the field; empty if the field name is unknown.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A new collection is built on every call and nothing is cached, so a caller may add
			' to or change the result without affecting later calls or other callers.
			Dim toReturn As New RelationCollection()
			' Matching is exact against the labels below, and case-sensitive under VB's default
			' binary string compare. A Nothing argument compares equal to an empty string, and no
			' label is empty, so null, empty or misspelled names all fall through to the empty
			' result.
			Select Case fieldName
				Case "Account"
					' This is the only direct case keyed on StrAccountId. The fourteen direct
					' cases after it all join on the related entity's StrCashAccountId.
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "BankDepositCash"
					' Direct cases from here down to Withdrawal add one relation with no aliases,
					' so each returned collection holds exactly one entry. Each relation joins the
					' named entity through its StrCashAccountId back to this cash account.
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCashAccountId)
				Case "CustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCashAccountId)
				Case "CustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId)
				Case "CustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId)
				Case "CustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrCashAccountId)
				Case "CustomerServiceSale"
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCashAccountId)
				Case "EmployeePaymentVoucher"
					' The employee payment and receipt voucher relations here are also the first
					' hop of several two-hop paths below. The EmployeeCollection,
					' PaymentTypeCollection and CurrencyCollection cases reuse them.
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId)
				Case "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId)
				Case "EmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId)
				Case "MiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId)
				Case "MiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCashAccountId)
				Case "VendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId)
				Case "VendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrCashAccountId)
				Case "Withdrawal"
					' Withdrawal is the last direct case. Every case below it is a "Via" path
					' whose first relation repeats one of these direct relations, this time with
					' aliases added.
					toReturn.Add(Relations.WithdrawalEntityUsingStrCashAccountId)
				' Two-hop pattern used by every remaining case: the cash account gets the start
				' alias "CashAccountEntity__" and the intermediate entity gets an alias of its own
				' name plus "_". For example, "AccountChequeCollectionViaWithdrawal" yields two
				' relations: cash account (CashAccountEntity__) to withdrawal (Withdrawal_), then
				' Withdrawal_ to account cheque with no alias.
				Case "AccountChequeCollectionViaWithdrawal"
					' The end alias "Withdrawal_" given here must equal the start alias of the
					' next relation. That shared alias is what links the second join to the
					' withdrawal row joined here, not to some other occurrence of the table.
					toReturn.Add(Relations.WithdrawalEntityUsingStrCashAccountId, "CashAccountEntity__", "Withdrawal_", JoinHint.None)
					' The target entity's alias is String.Empty, so the cheque side stays
					' unaliased, while both earlier entities are aliased. Filters or sorts on the
					' cash account in a fetch using this path need "CashAccountEntity__" as their
					' alias.
					toReturn.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
				' The remaining account-cheque paths differ only in the intermediate entity:
				' customer payment voucher, employee payment voucher, miscellaneous payment,
				' vendor payment voucher and employee salary detail. With withdrawal that makes
				' six, and each second hop joins on the intermediate entity's StrChequeId.
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' Five bank paths follow, through miscellaneous revenue and the customer, vendor
				' and employee receipt vouchers plus the vendor payment voucher. Each second hop
				' joins on the intermediate entity's StrBankId.
				Case "BankCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "BankCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' Eleven bank-account paths follow, one per intermediate entity, each joining on
				' that entity's StrBankAccountId. The intermediates are employee salary detail,
				' bank deposit cash, miscellaneous payment and revenue, withdrawal, and the
				' customer, vendor and employee payment and receipt vouchers.
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' Bank deposit cash appears only in the bank-account and currency paths. Its first
				' hop is the same relation returned alone by the "BankDepositCash" direct case.
				Case "BankAccountCollectionViaBankDepositCash"
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCashAccountId, "CashAccountEntity__", "BankDepositCash_", JoinHint.None)
					toReturn.Add(BankDepositCashEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrCashAccountId, "CashAccountEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' Eight currency paths follow, each reaching the currency through the intermediate
				' entity's StrCurrencyId. Withdrawal, customer sales and vendor vouchers are not
				' among these intermediates, so a name such as a currency path via withdrawal
				' falls through to the empty result.
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaBankDepositCash"
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCashAccountId, "CashAccountEntity__", "BankDepositCash_", JoinHint.None)
					toReturn.Add(BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' Five customer paths follow, through the customer payment and receipt vouchers
				' and the customer sale, asset sale and service sale entities. Each joins on
				' StrCustomerId.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerServiceSale"
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerServiceSale_", JoinHint.None)
					toReturn.Add(CustomerServiceSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerServiceSale_", String.Empty, JoinHint.None)
				' Six employee paths follow, and their second hop uses two different key fields.
				' The employee salary detail and the employee payment and receipt vouchers join on
				' StrEmployeeId.
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' The three sale intermediates reach the employee through StrSalesEmployeeId
				' instead: customer sale here, then service sale and asset sale. For these, the
				' employee rows come from the sale's sales employee field.
				Case "EmployeeCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
				' Same pattern as the customer sale case above, but through the customer service
				' sale. The first hop is the relation used alone by the "CustomerServiceSale"
				' direct case.
				Case "EmployeeCollectionViaCustomerServiceSale"
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerServiceSale_", JoinHint.None)
					toReturn.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
				' Only the employee payment and receipt vouchers lead to an employee purpose, each
				' joining on StrEmployeePurposeId. These are the only two such paths.
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' This is the single employee salary path. The first hop reaches the salary detail
				' through StrCashAccountId, then the second hop reaches the salary header through
				' the detail's StrEmployeeSalaryId.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' Two payee paths follow, through miscellaneous payment and through withdrawal.
				' Both join on the intermediate entity's StrPayeeId.
				Case "PayeeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PayeeCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrCashAccountId, "CashAccountEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
				' Ten payment type paths follow, and these second hops are the only ones keyed on
				' an Int-prefixed field rather than a Str-prefixed one. Nine of them join on
				' IntPaymentTypeId.
				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
				' The withdrawal path is the exception among the payment type paths. It reaches
				' the payment type through the withdrawal's IntWithdrawalTypeId, so the type found
				' is the withdrawal type.
				Case "PaymentTypeCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrCashAccountId, "CashAccountEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
				' The remaining payment type cases return to IntPaymentTypeId. They run through
				' the customer, vendor and employee vouchers, employee salary detail and the
				' miscellaneous revenue and payment entities.
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "CashAccountEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' Only the two vendor vouchers lead to a vendor, and each joins on StrVendorId.
				' The payment and receipt paths share nothing but the cash account start alias.
				Case "VendorCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "CashAccountEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
				' Two warehouse paths follow, through the customer sale and the customer asset
				' sale. Both join on StrWarehouseId, and the customer service sale offers no
				' warehouse path here.
				Case "WarehouseCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)
				Case "WarehouseCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCashAccountId, "CashAccountEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			End Select
			' The result holds one relation for a direct name, two for a "Via" name and none for
			' an unknown name. Callers can therefore tell an unknown field apart by a Count of
			' zero rather than by an exception.
			Return toReturn
		End Function

	End Class
End Namespace
