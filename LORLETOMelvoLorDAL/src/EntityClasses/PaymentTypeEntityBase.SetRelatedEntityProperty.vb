' Lets a caller hand a PaymentTypeEntityBase one related entity by relation name and have it filed
' into the matching collection property. SetRelatedEntityProperty maps each name string to one
' pair of members: an _alreadyFetched flag and a typed collection. For every recognised name the
' flag is raised first, and then the entity, if present, is cast and added. A call with Nothing
' therefore still records the relation as fetched. Unrecognised names fall through the Select Case
' with no effect.
Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <inheritdoc />
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Dispatch depends only on the string, and each Case literal names both the flag and
			' the collection it updates. With no Case Else, an unknown or misspelt propertyName
			' returns silently, changing no state and raising no error. The 64 cases split into 12
			' collections named directly and 52 whose names end in Via plus one of those 12 names.
			' Both kinds are handled identically; only the flag, the collection and the cast
			' target differ.
			Select Case propertyName
				' Worked trace: "BankDepositDetail" with a BankDepositDetailEntity sets
				' _alreadyFetchedBankDepositDetail to True and appends that entity to
				' Me.BankDepositDetail. Any other name skips this block.
				Case "BankDepositDetail"
					' The flag is raised unconditionally and before the collection is read, so the
					' BankDepositDetail getter already sees True below. The flag stays True even
					' when entity is Nothing or the cast fails.
					_alreadyFetchedBankDepositDetail = True
					' Nothing is accepted: it marks the relation as fetched with zero additions
					' instead of putting a null element into the collection.
					If entity IsNot Nothing Then
						' DirectCast does no conversion, so entity must be a
						' BankDepositDetailEntity or a subtype. Any other IEntity raises
						' InvalidCastException here, after the flag has already been set.
						Me.BankDepositDetail.Add(DirectCast(entity, BankDepositDetailEntity))
					End If
				' The name, not the runtime type of entity, decides which collection is targeted.
				' Here the entity is always put through a cast to CustomerPaymentVoucherEntity.
				Case "CustomerPaymentVoucher"
					_alreadyFetchedCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CustomerPaymentVoucher.Add(DirectCast(entity, CustomerPaymentVoucherEntity))
					End If
				Case "CustomerReceiptVoucher"
					_alreadyFetchedCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CustomerReceiptVoucher.Add(DirectCast(entity, CustomerReceiptVoucherEntity))
					End If
				' Each employee name sets only its own flag, so recording one employee collection
				' as fetched leaves the other employee flags unchanged.
				Case "EmployeePaymentVoucher"
					_alreadyFetchedEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeePaymentVoucher.Add(DirectCast(entity, EmployeePaymentVoucherEntity))
					End If
				Case "EmployeeReceiptVoucher"
					_alreadyFetchedEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeReceiptVoucherEntity))
					End If
				Case "EmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.EmployeeSalaryDetail.Add(DirectCast(entity, EmployeeSalaryDetailEntity))
					End If
				Case "MiscellaneousPayment"
					_alreadyFetchedMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.MiscellaneousPayment.Add(DirectCast(entity, MiscellaneousPaymentEntity))
					End If
				Case "MiscellaneousRevenue"
					_alreadyFetchedMiscellaneousRevenue = True
					If entity IsNot Nothing Then
						Me.MiscellaneousRevenue.Add(DirectCast(entity, MiscellaneousRevenueEntity))
					End If
				' Callers must pass the literal exactly as spelled here, PospaymentDetail, to
				' reach this case.
				Case "PospaymentDetail"
					_alreadyFetchedPospaymentDetail = True
					If entity IsNot Nothing Then
						Me.PospaymentDetail.Add(DirectCast(entity, PospaymentDetailEntity))
					End If
				Case "VendorPaymentVoucher"
					_alreadyFetchedVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.VendorPaymentVoucher.Add(DirectCast(entity, VendorPaymentVoucherEntity))
					End If
				Case "VendorReceiptVoucher"
					_alreadyFetchedVendorReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.VendorReceiptVoucher.Add(DirectCast(entity, VendorReceiptVoucherEntity))
					End If
				' Withdrawal is the last directly named collection. Every case after it ends in
				' Via followed by one of the twelve names handled above.
				Case "Withdrawal"
					_alreadyFetchedWithdrawal = True
					If entity IsNot Nothing Then
						Me.Withdrawal.Add(DirectCast(entity, WithdrawalEntity))
					End If
				' This case and the next five all cast to AccountChequeEntity, so the same cheque
				' object fits any of them. Only propertyName chooses which of the six collections
				' and flags is updated.
				Case "AccountChequeCollectionViaWithdrawal"
					_alreadyFetchedAccountChequeCollectionViaWithdrawal = True
					If entity IsNot Nothing Then
						' Example: an AccountChequeEntity passed as
						' "AccountChequeCollectionViaWithdrawal" lands only here. The same call
						' with "AccountChequeCollectionViaVendorPaymentVoucher" fills the next
						' case's collection instead, and neither call touches the other's flag.
						Me.AccountChequeCollectionViaWithdrawal.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.AccountChequeCollectionViaVendorPaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.AccountChequeCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.AccountChequeCollectionViaMiscellaneousPayment.Add(DirectCast(entity, AccountChequeEntity))
					End If
				' The five Bank cases cast to BankEntity and are separate from the BankAccount
				' cases below, which cast to BankAccountEntity. Mixing the two prefixes sends the
				' entity through the other type's cast.
				Case "BankCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankCollectionViaVendorReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
					If entity IsNot Nothing Then
						Me.BankCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.BankCollectionViaVendorPaymentVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				' The ten BankAccount cases share BankAccountEntity as their cast target. The
				' suffix after Via is the only thing that separates them.
				Case "BankAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaMiscellaneousPayment.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaWithdrawal"
					_alreadyFetchedBankAccountCollectionViaWithdrawal = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaWithdrawal.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaVendorReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.BankAccountCollectionViaVendorPaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				' This is the only case that targets BankDepositEntity and the only Via case with
				' the BankDepositDetail suffix.
				Case "BankDepositCollectionViaBankDepositDetail"
					_alreadyFetchedBankDepositCollectionViaBankDepositDetail = True
					If entity IsNot Nothing Then
						Me.BankDepositCollectionViaBankDepositDetail.Add(DirectCast(entity, BankDepositEntity))
					End If
				' The ten CashAccount cases use the same ten suffixes as the BankAccount block, in
				' a different order. Order among the Case clauses has no effect because every
				' literal in this Select Case is distinct.
				Case "CashAccountCollectionViaWithdrawal"
					_alreadyFetchedCashAccountCollectionViaWithdrawal = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaWithdrawal.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaVendorPaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaVendorReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaMiscellaneousPayment.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CashAccountCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				' The seven Currency cases cast to CurrencyEntity and have no Withdrawal,
				' VendorPaymentVoucher or VendorReceiptVoucher variant. A name such as
				' "CurrencyCollectionViaWithdrawal" therefore falls through as unknown.
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousPayment"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.CurrencyCollectionViaMiscellaneousPayment.Add(DirectCast(entity, CurrencyEntity))
					End If
				' The Customer, Employee, EmployeePurpose and Vendor cases each pair only with
				' vouchers or details of the same party. For example, customers come only via
				' customer payment and receipt vouchers.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.CustomerCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.CustomerCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, CustomerEntity))
					End If
				' The three Employee cases cast to EmployeeEntity, and each is reached through a
				' different employee-side collection.
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, EmployeePurposeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then
						Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, EmployeePurposeEntity))
					End If
				' EmployeeSalaryEntity is reached only through EmployeeSalaryDetail. It is cast
				' separately from EmployeeEntity, whose collection uses the same suffix in the
				' Employee block above.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then
						Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, EmployeeSalaryEntity))
					End If
				' Payee collections exist only for MiscellaneousPayment and Withdrawal. A
				' PayeeEntity offered under another Via name is either ignored as unknown or put
				' through another type's cast.
				Case "PayeeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then
						Me.PayeeCollectionViaMiscellaneousPayment.Add(DirectCast(entity, PayeeEntity))
					End If
				Case "PayeeCollectionViaWithdrawal"
					_alreadyFetchedPayeeCollectionViaWithdrawal = True
					If entity IsNot Nothing Then
						Me.PayeeCollectionViaWithdrawal.Add(DirectCast(entity, PayeeEntity))
					End If
				' This case pairs PosEntity with the PospaymentDetail suffix, spelled the same way
				' as the direct case above.
				Case "PosCollectionViaPospaymentDetail"
					_alreadyFetchedPosCollectionViaPospaymentDetail = True
					If entity IsNot Nothing Then
						Me.PosCollectionViaPospaymentDetail.Add(DirectCast(entity, PosEntity))
					End If
				' The two Vendor cases both cast to VendorEntity and differ only in whether the
				' suffix names the payment or the receipt voucher.
				Case "VendorCollectionViaVendorPaymentVoucher"
					_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then
						Me.VendorCollectionViaVendorPaymentVoucher.Add(DirectCast(entity, VendorEntity))
					End If
				' The Sub returns nothing after any branch, or after none. A caller cannot tell
				' from the call whether propertyName was recognised, except by checking the
				' matching flag.
				Case "VendorCollectionViaVendorReceiptVoucher"
					_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
					If entity IsNot Nothing Then
						Me.VendorCollectionViaVendorReceiptVoucher.Add(DirectCast(entity, VendorEntity))
					End If
			End Select
		End Sub
	End Class
End Namespace
