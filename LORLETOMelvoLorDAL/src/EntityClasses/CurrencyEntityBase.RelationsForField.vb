' Maps a field name of the currency entity to the LLBLGen Pro relations a caller needs to reach
' the entities behind that field, so the joins can be added to a fetch, filter or prefetch. A
' shared function builds a new RelationCollection on every call and fills it from one Select Case
' on the name. A plain name such as "Vendor" yields one relation from this entity to the directly
' linked entity. A name of the form "XCollectionViaY" yields two relations that pass through the
' linking entity Y to reach X, chained together by alias strings. A name that matches no case
' leaves the collection empty, and nothing is kept between calls.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase
			
		''' <summary> Gets the relation objects which represent the relation the fieldName specified.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection		
			' A fresh collection per call means the caller owns the result and can add its own
			' relations without changing what later calls return. It is also what comes back,
			' holding zero relations, when no case matches.
			Dim toReturn As RelationCollection = New RelationCollection()
			' The name is compared only against the string literals below, so it must be written
			' as one of them to get any relations. Visual Basic compares a Nothing string like an
			' empty one, so a Nothing argument matches no case and returns an empty collection
			' rather than raising an error.
			Select Case fieldName
				' Every case from here through "Vendor" is a direct link. Each adds exactly one
				' relation taken from this class's Relations member and passes no aliases, so the
				' returned collection has a count of one.
				Case  "AssetPurchase"
					' With no alias arguments the two entities of the join stay unaliased. That
					' works for a single hop where neither entity appears twice, but it is not
					' enough once a path runs through an intermediate entity.
					toReturn.Add(Relations.AssetPurchaseEntityUsingStrCurrencyId )
					
				Case  "BankDeposit"
					toReturn.Add(Relations.BankDepositEntityUsingStrCurrencyId )
					
				Case  "BankDepositCash"
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCurrencyId )
					
				Case  "CustomerCreditMemo"
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCurrencyId )
					
				Case  "CustomerDebitMemo"
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCurrencyId )
					
				' Direct case names equal the linked entity names. For example,
				' "CustomerPaymentVoucher" returns only the relation stored as
				' CustomerPaymentVoucherEntityUsingStrCurrencyId, and any other spelling falls
				' through to an empty result.
				Case  "CustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId )
					
				Case  "CustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId )
					
				Case  "EmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrCurrencyId )
					
				Case  "EmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId )
					
				Case  "EmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrCurrencyId )
					
				Case  "EmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId )
					
				Case  "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId )
					
				Case  "EmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId )
					
				Case  "Journal"
					toReturn.Add(Relations.JournalEntityUsingStrCurrencyId )
					
				Case  "MiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId )
					
				Case  "MiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCurrencyId )
					
				' PaymentVoucher and ReceiptVoucher are listed here as direct links and reused
				' below as intermediates for several two-hop names, so one relation object can end
				' up in many different results.
				Case  "PaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrCurrencyId )
					
				Case  "Purchase"
					toReturn.Add(Relations.PurchaseEntityUsingStrCurrencyId )
					
				Case  "PurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrCurrencyId )
					
				Case  "PurchaseOrder"
					toReturn.Add(Relations.PurchaseOrderEntityUsingStrCurrencyId )
					
				Case  "PurchaseReturn"
					toReturn.Add(Relations.PurchaseReturnEntityUsingStrCurrencyId )
					
				Case  "ReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrCurrencyId )
					
				Case  "ServicePurchase"
					toReturn.Add(Relations.ServicePurchaseEntityUsingStrCurrencyId )
					
				' Vendor is both a direct link here and the intermediate entity of
				' "AccountCollectionViaVendor" below. The same relation therefore serves both
				' names, once without aliases and once with them.
				Case  "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrCurrencyId )
					
				' From here on each case spans two hops. The first relation runs from this entity
				' to the intermediate named after "Via", and the second runs from that
				' intermediate to the target named before "CollectionVia". Worked example:
				' "AccountCollectionViaReceiptVoucher" adds this entity to ReceiptVoucher, then
				' ReceiptVoucher to Account, so the collection holds two relations.
				Case  "AccountCollectionViaReceiptVoucher"
					' The two alias arguments name the start and end entities of this join:
					' "CurrencyEntity__" for this entity and "ReceiptVoucher_" for the
					' intermediate. The next relation must reuse that second alias as its start
					' alias, or the two joins would not connect.
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "ReceiptVoucher_", JoinHint.None)
					' The second relation is read from the intermediate entity's own Relations
					' member, not this class's. Its start alias repeats "ReceiptVoucher_" so both
					' joins refer to the same intermediate rows, and the empty end alias leaves
					' the target entity unaliased. JoinHint.None leaves the join type to the
					' framework in both calls.
					toReturn.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)
					
				' Same two-hop shape. In every two-hop case the intermediate alias is its entity
				' name plus one underscore, while this entity's alias is "CurrencyEntity__" with
				' two, so the start and intermediate aliases always differ.
				Case  "AccountCollectionViaPaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "PaymentVoucher_", JoinHint.None)
					toReturn.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "AccountCollectionViaVendor"
					toReturn.Add(Relations.VendorEntityUsingStrCurrencyId, "CurrencyEntity__", "Vendor_", JoinHint.None)
					toReturn.Add(VendorEntityBase.Relations.AccountEntityUsingStrAccountId, "Vendor_", String.Empty, JoinHint.None)
					
				' Cheque targets use each intermediate's relation named with StrChequeId for the
				' second hop. The first hop is the same relation the direct
				' "CustomerPaymentVoucher" case returns, now with aliases.
				Case  "AccountChequeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
					
				' EmployeeSalaryDetail serves here as an intermediate for a cheque target. Further
				' down it is reused for bank account, cash account, employee, employee salary and
				' payment type targets, always with the alias "EmployeeSalaryDetail_".
				Case  "AccountChequeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				Case  "AccountChequeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
					
				Case  "AccountChequeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				' Several targets, such as Bank, appear under more than one "Via" name. Each name
				' fixes one intermediate, so "BankCollectionViaMiscellaneousRevenue" and
				' "BankCollectionViaReceiptVoucher" reach the same target entity type through
				' different joins.
				Case  "BankCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
					
				Case  "BankCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
					
				' Worked example: "BankCollectionViaReceiptVoucher" returns two relations. The
				' first joins this entity, aliased "CurrencyEntity__", to ReceiptVoucher, aliased
				' "ReceiptVoucher_"; the second joins that to Bank with no alias. The first pair
				' matches the "AccountCollectionViaReceiptVoucher" case exactly, and only the
				' second relation differs.
				Case  "BankCollectionViaReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "ReceiptVoucher_", JoinHint.None)
					toReturn.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankCollectionViaPaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "PaymentVoucher_", JoinHint.None)
					toReturn.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)
					
				' Bank account has nine intermediates, more than any other target here. Each one's
				' relation named with StrBankAccountId supplies the second hop.
				Case  "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				' The intermediate alias is written out twice in every two-hop case, as the end
				' alias of the first call and the start alias of the second. Changing one
				' occurrence without the other breaks the chain for that name.
				Case  "BankAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaBankDeposit"
					toReturn.Add(Relations.BankDepositEntityUsingStrCurrencyId, "CurrencyEntity__", "BankDeposit_", JoinHint.None)
					toReturn.Add(BankDepositEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDeposit_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaBankDepositCash"
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCurrencyId, "CurrencyEntity__", "BankDepositCash_", JoinHint.None)
					toReturn.Add(BankDepositCashEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "BankAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
					
				' The second hop here uses a relation named with IntBenefitTypeId. The type of the
				' key column does not change how the pair of relations is assembled.
				Case  "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
					toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.BenefitTypeEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
					
				' Cash account has eight intermediates, and they overlap the bank account group.
				' Both groups give the same intermediate the same alias string, for example
				' "EmployeePaymentVoucher_".
				Case  "CashAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
					
				' Only the second relation differs between the cash account and bank account cases
				' for a given intermediate. The first relation and both aliases are identical.
				Case  "CashAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaBankDepositCash"
					toReturn.Add(Relations.BankDepositCashEntityUsingStrCurrencyId, "CurrencyEntity__", "BankDepositCash_", JoinHint.None)
					toReturn.Add(BankDepositCashEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "BankDepositCash_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "CashAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
					
				' Credit memo purpose is reached only through CustomerCreditMemo, and debit memo
				' purpose below only through CustomerDebitMemo. No other case lists either target.
				Case  "CreditMemoPurposeCollectionViaCustomerCreditMemo"
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerCreditMemo_", JoinHint.None)
					toReturn.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
					
				' Customer targets have four intermediates, one per customer document entity. The
				' caller picks the name whose intermediate holds the rows that should link this
				' entity to the customer.
				Case  "CustomerCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "CustomerCollectionViaCustomerDebitMemo"
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerDebitMemo_", JoinHint.None)
					toReturn.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
					
				Case  "CustomerCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "CustomerCollectionViaCustomerCreditMemo"
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerCreditMemo_", JoinHint.None)
					toReturn.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
					
				Case  "DebitMemoPurposeCollectionViaCustomerDebitMemo"
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerDebitMemo_", JoinHint.None)
					toReturn.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
					
				' Employee targets have six intermediates, each an employee document entity whose
				' relation to this entity is named with StrCurrencyId.
				Case  "EmployeeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "EmployeeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				Case  "EmployeeCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)
					
				' Worked example: "EmployeeCollectionViaEmployeeReceiptVoucher" yields this entity
				' to EmployeeReceiptVoucher, aliased "EmployeeReceiptVoucher_", and then that to
				' Employee unaliased. The count is two, as in every "CollectionVia" case.
				Case  "EmployeeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "EmployeeCollectionViaEmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
					toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
					
				Case  "EmployeeCollectionViaEmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeAddition_", JoinHint.None)
					toReturn.Add(EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", String.Empty, JoinHint.None)
					
				' Of the type, purpose and salary lookups from here to
				' PayeeCollectionViaMiscellaneousPayment, each is reached through a single
				' intermediate except employee purpose, which has two.
				Case  "EmployeeAdditionTypeCollectionViaEmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeAddition_", JoinHint.None)
					toReturn.Add(EmployeeAdditionEntityBase.Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_", String.Empty, JoinHint.None)
					
				Case  "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_", String.Empty, JoinHint.None)
					
				Case  "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				Case  "PayeeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
					
				' Payment type has seven intermediates, and its second-hop relations are named
				' with IntPaymentTypeId.
				Case  "PaymentTypeCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
					
				Case  "PaymentTypeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "PaymentTypeCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
					
				' MiscellaneousPayment is the intermediate for cheque, bank account, cash account,
				' payee and payment type targets, always aliased "MiscellaneousPayment_".
				Case  "PaymentTypeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "CurrencyEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
					
				Case  "PaymentTypeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CurrencyEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
					
				Case  "PaymentTypeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "CurrencyEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
					
				' Purchase is both a direct link and, through PurchaseCost, a two-hop target.
				' "Purchase" returns one unaliased relation, while
				' "PurchaseCollectionViaPurchaseCost" returns two aliased ones.
				Case  "PurchaseCollectionViaPurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", String.Empty, JoinHint.None)
					
				Case  "PurchaseCostTypeCollectionViaPurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, JoinHint.None)
					
				' Vendor is likewise both a direct link and a two-hop target, reached here through
				' six purchase-related intermediates.
				Case  "VendorCollectionViaAssetPurchase"
					toReturn.Add(Relations.AssetPurchaseEntityUsingStrCurrencyId, "CurrencyEntity__", "AssetPurchase_", JoinHint.None)
					toReturn.Add(AssetPurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, JoinHint.None)
					
				Case  "VendorCollectionViaPurchase"
					toReturn.Add(Relations.PurchaseEntityUsingStrCurrencyId, "CurrencyEntity__", "Purchase_", JoinHint.None)
					toReturn.Add(PurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)
					
				Case  "VendorCollectionViaServicePurchase"
					toReturn.Add(Relations.ServicePurchaseEntityUsingStrCurrencyId, "CurrencyEntity__", "ServicePurchase_", JoinHint.None)
					toReturn.Add(ServicePurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, "ServicePurchase_", String.Empty, JoinHint.None)
					
				' For every vendor case, the first relation is this class's direct relation to the
				' intermediate, and the second is that intermediate's relation named with
				' StrVendorId.
				Case  "VendorCollectionViaPurchaseReturn"
					toReturn.Add(Relations.PurchaseReturnEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseReturn_", JoinHint.None)
					toReturn.Add(PurchaseReturnEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)
					
				Case  "VendorCollectionViaPurchaseOrder"
					toReturn.Add(Relations.PurchaseOrderEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseOrder_", JoinHint.None)
					toReturn.Add(PurchaseOrderEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)
					
				Case  "VendorCollectionViaPurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)
					
				' Warehouse targets are the last group. Their intermediates overlap the vendor
				' group, and for a given intermediate the first relation and aliases are the same
				' in both groups.
				Case  "WarehouseCollectionViaPurchase"
					toReturn.Add(Relations.PurchaseEntityUsingStrCurrencyId, "CurrencyEntity__", "Purchase_", JoinHint.None)
					toReturn.Add(PurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", String.Empty, JoinHint.None)
					
				Case  "WarehouseCollectionViaAssetPurchase"
					toReturn.Add(Relations.AssetPurchaseEntityUsingStrCurrencyId, "CurrencyEntity__", "AssetPurchase_", JoinHint.None)
					toReturn.Add(AssetPurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", String.Empty, JoinHint.None)
					
				Case  "WarehouseCollectionViaPurchaseReturn"
					toReturn.Add(Relations.PurchaseReturnEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseReturn_", JoinHint.None)
					toReturn.Add(PurchaseReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", String.Empty, JoinHint.None)
					
				' This is the last case. There is no Case Else, so any other name falls out of the
				' Select Case without raising an exception.
				Case  "WarehouseCollectionViaPurchaseOrder"
					toReturn.Add(Relations.PurchaseOrderEntityUsingStrCurrencyId, "CurrencyEntity__", "PurchaseOrder_", JoinHint.None)
					toReturn.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", String.Empty, JoinHint.None)
					
			End Select
			' Returns the filled or empty collection. A count of zero is the only sign that the
			' name matched no case.
			Return toReturn
		End Function
					
	End Class
End Namespace
