' Part of the account cheque entity base class, covering two jobs: restoring the "already fetched"
' flags after the entity is read from XML, and mapping a related field name to the relations
' needed to reach that data. PostReadXmlFixups derives each flag from the data the XML actually
' carried: a non-empty collection, or a related bank account that is not Nothing.
' GetRelationsForField returns either one direct relation or a two-step chain of aliased relations
' through an intermediate payment, voucher, salary detail or withdrawal entity.
' GetRelationsForFieldOfType is the instance entry point and simply delegates to the shared
' method, so both give the same result for the same name.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

		''' <summary>Sets the already-fetched flags of the related collections and the related entity after the entity was read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Each flag is True only when the deserialized collection holds at least one item:
			' three vouchers read from XML give True, an empty list gives False. An empty
			' collection therefore cannot be told apart from one that was never loaded, and its
			' flag stays False.
			_alreadyFetchedCustomerPaymentVoucher = (_customerPaymentVoucher.Count > 0)
			_alreadyFetchedEmployeePaymentVoucher = (_employeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryDetail = (_employeeSalaryDetail.Count > 0)
			_alreadyFetchedMiscellaneousPayment = (_miscellaneousPayment.Count > 0)
			_alreadyFetchedVendorPaymentVoucher = (_vendorPaymentVoucher.Count > 0)
			_alreadyFetchedWithdrawal = (_withdrawal.Count > 0)
			' The "Via" collections are reached through an intermediate entity, but their flags
			' follow the same count-greater-than-zero rule as the direct collections above.
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = (_bankCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (_bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedBankAccountCollectionViaWithdrawal = (_bankAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = (_bankAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = (_bankAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = (_bankAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (_bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (_cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = (_cashAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = (_cashAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = (_cashAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaWithdrawal = (_cashAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (_cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (_currencyCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = (_currencyCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = (_currencyCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (_currencyCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = (_customerCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (_employeeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (_employeeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (_employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (_employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPayeeCollectionViaWithdrawal = (_payeeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = (_payeeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (_paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = (_paymentTypeCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = (_paymentTypeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (_paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = (_paymentTypeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = (_paymentTypeCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = (_vendorCollectionViaVendorPaymentVoucher.Count > 0)
			' The single related bank account has no Count, so presence is tested with IsNot
			' Nothing instead. It is set last, after all collection flags.
			_alreadyFetchedBankAccount = (_bankAccount IsNot Nothing)
		End Sub

		''' <summary>Returns the relations collection which contains the relations for the field which is mapped onto the field with the name specified in
		''' fieldName.</summary>
		''' <param name="fieldName">Name of the field mapped onto a field.</param>
		''' <returns>Relation collection object containing the relations for the entity field referenced by the specified field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Delegating to the shared method keeps one mapping table. Code that holds only an
			' instance gets exactly the relations that static callers get for the same field name.
			Return AccountChequeEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns the relations collection which contains the relations for the field which is mapped onto the field with the name specified in
		''' fieldName.</summary>
		''' <param name="fieldName">Name of the field mapped onto a field.</param>
		''' <returns>Relation collection object containing the relations for the entity field referenced by the specified field.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' A new collection is built on every call, so a caller that adds to or changes the
			' returned collection does not affect later calls.
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

			' Names are matched against literal strings with no Case Else. Any name not listed,
			' including Nothing, skips every branch and yields an empty collection rather than an
			' error.
			Select Case fieldName

				' BankAccount is the one entity on the "one" side of the cheque. It is joined
				' through the cheque's own bank account id field, unlike the collections below,
				' which are joined through the other entity's cheque id.
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				' The direct collections each need one relation keyed on the cheque id. It is
				' added without aliases because only the cheque and the one related entity take
				' part in the join.
				Case "CustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId)
				Case "EmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId)
				Case "EmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId)
				Case "MiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId)
				Case "VendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId)
				Case "Withdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrChequeId)
				' The two-step cases share one shape. The first relation goes from the cheque,
				' aliased "AccountChequeEntity__", to the intermediate entity, aliased
				' "VendorPaymentVoucher_". The second starts from that same alias and reaches the
				' target with an empty end alias. For example, asking for banks via vendor payment
				' vouchers yields cheque to VendorPaymentVoucher_ on the cheque id, then
				' VendorPaymentVoucher_ to bank on the voucher's bank id.
				Case "BankCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					' The start alias here must equal the end alias of the previous line. If
					' either is changed alone, the second join no longer attaches to the
					' intermediate entity added by the first.
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' Bank accounts can be reached through six different intermediate entities. Each
				' case differs only in the intermediate relation and its alias, so a new path
				' should copy one of these pairs and keep both aliases in step.
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrChequeId, "AccountChequeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId, "AccountChequeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' Cash account paths mirror the bank account paths above, but the second relation
				' uses each intermediate entity's cash account id field.
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId, "AccountChequeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrChequeId, "AccountChequeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' Currency is reachable only through employee payment vouchers, customer payment
				' vouchers, miscellaneous payments and employee salary details. Names for the
				' other intermediates fall through to the empty result.
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId, "AccountChequeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				' Customer, employee, purpose, salary and payee targets each have one or two
				' intermediate routes. The intermediate decides the alias, for example
				' "CustomerPaymentVoucher_" here.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				' The same target entity may appear under two names with different intermediates,
				' such as employees via payment vouchers and via salary details. They produce
				' different joins and may return different rows.
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "PayeeCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrChequeId, "AccountChequeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "PayeeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId, "AccountChequeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				' Payment type relations join on an integer id field, IntPaymentTypeId, while the
				' other relations in this method join on string id fields.
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "CustomerPaymentVoucher_", JoinHint.None)
					toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
				' Withdrawal is the only intermediate whose payment type relation uses
				' IntWithdrawalTypeId instead of IntPaymentTypeId. A change to payment type
				' handling must treat this case on its own.
				Case "PaymentTypeCollectionViaWithdrawal"
					toReturn.Add(Relations.WithdrawalEntityUsingStrChequeId, "AccountChequeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "AccountChequeEntity__", "EmployeeSalaryDetail_", JoinHint.None)
					toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrChequeId, "AccountChequeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
				' Vendors are reached only through vendor payment vouchers, with the same alias
				' pair as the other vendor payment voucher paths.
				Case "VendorCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrChequeId, "AccountChequeEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			End Select

			' Callers receive zero, one or two relations: zero for an unknown name, one for a
			' direct field, and two ordered relations for each "Via" field, where the cheque-side
			' join comes first.
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
