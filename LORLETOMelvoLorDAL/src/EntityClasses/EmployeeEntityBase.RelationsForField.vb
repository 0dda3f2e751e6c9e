' Maps the name of a related field on the employee entity to the LLBLGen relations a query needs
' to join from an employee to that field's entity or entities. A caller passes a field name to the
' shared GetRelationsForField and gets a new RelationCollection back. Direct relations, whether to
' a single related entity or to a collection of rows that point at the employee, go in as one
' relation with no aliases. Collections reached "via" an intermediate entity go in as two
' relations, chained through a shared alias. Nothing is cached between calls, and no state is
' shared.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

		''' <summary> Retrieves the relations needed to reach the related entity or entities for the field specified.</summary>
		''' <param name="fieldName">The name of the field to get the relations for.</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' A fresh collection is built on every call, so a caller can add to or change the
			' result without affecting later calls. It is also what comes back unchanged when no
			' case matches.
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

			' No Case Else exists, so an unknown, misspelled or empty field name yields an empty
			' collection rather than an error. Matching follows the project's Option Compare
			' setting, which is binary and case-sensitive by default, so "accountsalary" would not
			' match "AccountSalary".
			Select Case fieldName
				' The Account cases each need exactly one relation, taken from this entity's own
				' Relations set, and they differ only in which foreign key on the employee is used
				' (leave allowance, loan, salary, social security or indemnity allowance). Without
				' aliases, two of these cannot sensibly share one query, because both would join
				' the same account entity.
				Case "AccountLeaveAllowance"
					toReturn.Add(Relations.AccountEntityUsingStrLeaveAllowanceAccountId)
				Case "AccountLoan"
					toReturn.Add(Relations.AccountEntityUsingStrLoanAccountId)
				Case "AccountSalary"
					toReturn.Add(Relations.AccountEntityUsingStrSalaryAccountId)
				Case "AccountSocialSecurity"
					toReturn.Add(Relations.AccountEntityUsingStrSocialSecurityAccountId)
				Case "AccountIndemnityAllowance"
					toReturn.Add(Relations.AccountEntityUsingStrIndemnityAllowanceAccountId)
				' Department, job title and nationality are single lookups, reached through their
				' own Str…Id keys, and also need just one relation each.
				Case "EmployeeDepartment"
					toReturn.Add(Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId)
				Case "EmployeeJobTitle"
					toReturn.Add(Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId)
				Case "EmployeeNationality"
					toReturn.Add(Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId)
				' The four sales-document cases join through StrSalesEmployeeId rather than
				' StrEmployeeId, because on these entities the employee is referenced as the
				' salesperson.
				Case "CustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId)
				Case "CustomerQuotation"
					toReturn.Add(Relations.CustomerQuotationEntityUsingStrSalesEmployeeId)
				Case "CustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrSalesEmployeeId)
				Case "CustomerServiceSale"
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrSalesEmployeeId)
				' Employee-owned detail records (additions, benefit calculations, deductions,
				' vouchers and salary details) are reached through their StrEmployeeId key, again
				' as a single relation.
				Case "EmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeId)
				Case "EmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrEmployeeId)
				Case "EmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeId)
				Case "EmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId)
				Case "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId)
				Case "EmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId)
				' From here on every case is a two-hop path. The first relation aliases the
				' employee side "EmployeeEntity__" and the intermediate side
				' "EmployeeSalaryDetail_". The second relation starts from that same
				' "EmployeeSalaryDetail_" alias, which is what links the two joins into one path.
				' If either copy of the alias is renamed without the other, the second join no
				' longer attaches to the first. JoinHint.None leaves the join type to the
				' framework's default.
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					' String.Empty as the end alias leaves the target entity (here AccountCheque)
					' unaliased, so a filter or sort on its fields can be written without naming
					' an alias. Example: "AccountChequeCollectionViaEmployeeSalaryDetail" returns
					' 2 relations, Employee(EmployeeEntity__) to
					' EmployeeSalaryDetail(EmployeeSalaryDetail_), then EmployeeSalaryDetail_ to
					' AccountCheque with no alias.
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' Bank and bank-account targets reuse the same pattern across receipt vouchers,
				' payment vouchers and salary details. Each case names its intermediate alias
				' after the intermediate entity it passes through.
				Case "BankCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' The benefit-type hop joins on IntBenefitTypeId, an integer key, unlike the
				' string keys used by most other second hops. The alias chaining is the same.
				Case "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
					toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.BenefitTypeEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
				' Cash accounts can be reached through six different intermediates. The
				' intermediate alias string recurs across cases, for example
				' "EmployeeReceiptVoucher_", but only one case runs per call, so the aliases never
				' clash inside a single returned collection.
				Case "CashAccountCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerServiceSale"
					' Service sales and plain sales both link to the employee through
					' StrSalesEmployeeId, so their first hop differs from the voucher and salary
					' paths above only in that key and in the alias.
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerServiceSale_", JoinHint.None)
					toReturn.Add(CustomerServiceSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerServiceSale_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
				' Currency is reachable from six intermediates, which mix voucher, salary,
				' benefit, addition and deduction rows. Each case still returns exactly two
				' relations, with Currency left unaliased at the end.
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeBenefitsCalculation"
					toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
					toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
				' Additions and deductions are reached through StrEmployeeId, so these first hops
				' match the single-relation EmployeeAddition and EmployeeDeduction cases but add
				' both aliases.
				Case "CurrencyCollectionViaEmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeAddition_", JoinHint.None)
					toReturn.Add(EmployeeAdditionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeAddition_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeDeduction_", String.Empty, JoinHint.None)
				' Customer paths start from the sales-document relations keyed on
				' StrSalesEmployeeId. The second hop follows each document's StrCustomerId.
				Case "CustomerCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerQuotation"
					toReturn.Add(Relations.CustomerQuotationEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerQuotation_", JoinHint.None)
					toReturn.Add(CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerQuotation_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerServiceSale"
					toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerServiceSale_", JoinHint.None)
					toReturn.Add(CustomerServiceSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerServiceSale_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)
				' Addition and deduction types are reached only through their matching detail
				' entity, each with its own type-id relation on the second hop.
				Case "EmployeeAdditionTypeCollectionViaEmployeeAddition"
					toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeAddition_", JoinHint.None)
					toReturn.Add(EmployeeAdditionEntityBase.Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_", String.Empty, JoinHint.None)
				Case "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_", String.Empty, JoinHint.None)
				' EmployeePurpose can be reached through either payment or receipt vouchers. The
				' two cases differ only in the intermediate entity and its alias.
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				' The second hop goes from salary detail back up to its EmployeeSalary header via
				' StrEmployeeSalaryId, so the header is reached through detail rows that reference
				' this employee.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' The payment-type cases join on IntPaymentTypeId on the second hop. Each
				' intermediate exposes its own relation for this, taken from that intermediate's
				' base class Relations set.
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId, "EmployeeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' The warehouse cases, through sale, asset sale and quotation, are the final
				' group. As with every two-hop case, the first relation's end alias must equal the
				' second relation's start alias.
				Case "WarehouseCollectionViaCustomerSale"
					toReturn.Add(Relations.CustomerSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerSale_", JoinHint.None)
					toReturn.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)
				Case "WarehouseCollectionViaCustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerAssetSale_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)
				Case "WarehouseCollectionViaCustomerQuotation"
					toReturn.Add(Relations.CustomerQuotationEntityUsingStrSalesEmployeeId, "EmployeeEntity__", "CustomerQuotation_", JoinHint.None)
					toReturn.Add(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerQuotation_", String.Empty, JoinHint.None)
			End Select

			' The result holds zero, one or two relations, depending on which case, if any,
			' matched.
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
