' Takes a related entity together with a relation name and routes it into the matching member of a
' bank account entity. The single method compares the name against fixed string labels. The two
' single-valued relations, Account and Bank, are assigned directly, and every other label appends
' to a collection property. Each matched branch first sets its own _alreadyFetched flag, which is
' state this partial class shares with the rest of BankAccountEntityBase, and it does so whether
' or not an entity was supplied.
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Methods"

		''' <summary>
		''' The attribute hides this override from IntelliSense, but it stays public and callable.
		''' The entity arrives typed only as IEntity, so each branch casts it to the type its
		''' property expects, and that cast is the only type check done.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' The name must equal one of the labels below. An unknown or misspelled name matches
			' no Case and returns without setting any flag or property, and nothing reports the
			' mismatch.
			Select Case propertyName
				Case "Account"
					' The flag is raised before the assignment and regardless of whether entity is
					' Nothing. A call that only clears the reference still leaves
					' _alreadyFetchedAccount True.
					Me._alreadyFetchedAccount = True
					' This is a single-valued relation, so the argument replaces any previous
					' Account rather than adding to it. CType of Nothing yields Nothing, so
					' passing Nothing clears the reference. A non-Nothing argument that is not an
					' AccountEntity throws InvalidCastException here, after the flag above has
					' already been set.
					Me.Account = CType(entity, AccountEntity)

				' Bank follows the Account pattern. For example, SetRelatedEntityProperty("Bank",
				' Nothing) sets _alreadyFetchedBank to True and Bank to Nothing, while a
				' BankEntity argument replaces whatever Bank held before.
				Case "Bank"
					Me._alreadyFetchedBank = True
					Me.Bank = CType(entity, BankEntity)

				' This is the first collection-valued label. From here to the end, every case has
				' the same two steps: set the flag, then append the entity only if one was given.
				Case "AccountCheque"
					Me._alreadyFetchedAccountCheque = True
					' The Nothing guard keeps a null element out of the collection. A call such as
					' ("AccountCheque", Nothing) therefore leaves the collection's contents as
					' they were and only marks the relation through its flag.
					If Not entity Is Nothing Then
						' This appends rather than replaces. Each call with a non-Nothing entity
						' calls Add again, so a relation holding three cheques is built by three
						' separate calls with the same label.
						Me.AccountCheque.Add(CType(entity, AccountChequeEntity))
					End If

				' BankDeposit and the labels that follow it, up to Withdrawal, each cast to an
				' entity type that carries the label's own name, here BankDepositEntity.
				Case "BankDeposit"
					Me._alreadyFetchedBankDeposit = True
					If Not entity Is Nothing Then
						Me.BankDeposit.Add(CType(entity, BankDepositEntity))
					End If

				Case "BankDepositCash"
					Me._alreadyFetchedBankDepositCash = True
					If Not entity Is Nothing Then
						Me.BankDepositCash.Add(CType(entity, BankDepositCashEntity))
					End If

				' The cast, not the label, checks the type. Passing an entity under this label
				' that is not a CustomerPaymentVoucherEntity throws after the flag is already
				' True, and the collection is left unchanged.
				Case "CustomerPaymentVoucher"
					Me._alreadyFetchedCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerPaymentVoucher.Add(CType(entity, CustomerPaymentVoucherEntity))
					End If

				Case "CustomerReceiptVoucher"
					Me._alreadyFetchedCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerReceiptVoucher.Add(CType(entity, CustomerReceiptVoucherEntity))
					End If

				Case "EmployeePaymentVoucher"
					Me._alreadyFetchedEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePaymentVoucher.Add(CType(entity, EmployeePaymentVoucherEntity))
					End If

				Case "EmployeeReceiptVoucher"
					Me._alreadyFetchedEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeReceiptVoucher.Add(CType(entity, EmployeeReceiptVoucherEntity))
					End If

				' Like every collection case, this sets only _alreadyFetchedEmployeeSalaryDetail.
				' The Via collections further down that mention EmployeeSalaryDetail keep their
				' own flags and are not filled by this call.
				Case "EmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryDetailEntity))
					End If

				Case "MiscellaneousPayment"
					Me._alreadyFetchedMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.MiscellaneousPayment.Add(CType(entity, MiscellaneousPaymentEntity))
					End If

				Case "MiscellaneousRevenue"
					Me._alreadyFetchedMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.MiscellaneousRevenue.Add(CType(entity, MiscellaneousRevenueEntity))
					End If

				Case "VendorPaymentVoucher"
					Me._alreadyFetchedVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorPaymentVoucher.Add(CType(entity, VendorPaymentVoucherEntity))
					End If

				Case "VendorReceiptVoucher"
					Me._alreadyFetchedVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorReceiptVoucher.Add(CType(entity, VendorReceiptVoucherEntity))
					End If

				' Withdrawal is the last label whose element type shares its name. Every label
				' after it carries a Via suffix, and several of those share one element type.
				Case "Withdrawal"
					Me._alreadyFetchedWithdrawal = True
					If Not entity Is Nothing Then
						Me.Withdrawal.Add(CType(entity, WithdrawalEntity))
					End If

				' Six Via labels cast to AccountChequeEntity, seven counting AccountCheque above,
				' and each fills a different collection. The label alone decides which collection
				' receives the entity and which flag is set.
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						' The same AccountChequeEntity can be appended here and to AccountCheque
						' by separate calls. Each collection is filled independently, and nothing
						' in this method keeps them in step.
						Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(CType(entity, AccountChequeEntity))
					End If

				Case "AccountChequeCollectionViaWithdrawal"
					Me._alreadyFetchedAccountChequeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaWithdrawal.Add(CType(entity, AccountChequeEntity))
					End If

				Case "AccountChequeCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaMiscellaneousPayment.Add(CType(entity, AccountChequeEntity))
					End If

				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If

				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaVendorPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If

				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaCustomerPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If

				' Five Bank Via labels append BankEntity instances to collections that are
				' separate from the single Bank reference handled above. A bank added here does
				' not change Bank, and setting Bank does not touch these collections.
				Case "BankCollectionViaMiscellaneousRevenue"
					Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaMiscellaneousRevenue.Add(CType(entity, BankEntity))
					End If

				Case "BankCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankEntity))
					End If

				Case "BankCollectionViaCustomerReceiptVoucher"
					Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankEntity))
					End If

				Case "BankCollectionViaVendorReceiptVoucher"
					Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorReceiptVoucher.Add(CType(entity, BankEntity))
					End If

				Case "BankCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorPaymentVoucher.Add(CType(entity, BankEntity))
					End If

				' Eleven CashAccount Via labels follow, all casting to CashAccountEntity. This
				' method has no single-valued CashAccount case, so these collections are the only
				' place here that a CashAccountEntity can go.
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaMiscellaneousRevenue.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaMiscellaneousPayment.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaWithdrawal"
					Me._alreadyFetchedCashAccountCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaWithdrawal.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaVendorReceiptVoucher"
					Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, CashAccountEntity))
					End If

				' The BankDepositCash variant is handled exactly like its siblings: its own flag
				' first, then a guarded append. Passing the same CashAccountEntity under several
				' labels places it in several collections.
				Case "CashAccountCollectionViaBankDepositCash"
					Me._alreadyFetchedCashAccountCollectionViaBankDepositCash = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaBankDepositCash.Add(CType(entity, CashAccountEntity))
					End If

				Case "CashAccountCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, CashAccountEntity))
					End If

				' Nine Currency Via labels come next, each with its own flag. Setting one flag
				' leaves the other eight untouched, so each relation is marked only by a call that
				' names it.
				Case "CurrencyCollectionViaBankDeposit"
					Me._alreadyFetchedCurrencyCollectionViaBankDeposit = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaBankDeposit.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaMiscellaneousRevenue"
					Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousRevenue.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousPayment.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerPaymentVoucher.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaBankDepositCash"
					Me._alreadyFetchedCurrencyCollectionViaBankDepositCash = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaBankDepositCash.Add(CType(entity, CurrencyEntity))
					End If

				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If

				' The Customer labels cast to CustomerEntity. This is a different type from the
				' CustomerPaymentVoucherEntity and CustomerReceiptVoucherEntity used by the
				' voucher labels above, even though the label names overlap.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerPaymentVoucher.Add(CType(entity, CustomerEntity))
					End If

				Case "CustomerCollectionViaCustomerReceiptVoucher"
					Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerReceiptVoucher.Add(CType(entity, CustomerEntity))
					End If

				' Three Employee Via labels cast to EmployeeEntity, and the EmployeePurpose and
				' EmployeeSalary labels after them cast to their own types. A mismatched argument
				' under any of these labels throws at its cast.
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EmployeeEntity))
					End If

				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeEntity))
					End If

				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeeEntity))
					End If

				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeePurposeEntity))
					End If

				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EmployeePurposeEntity))
					End If

				' This is the only label that casts to EmployeeSalaryEntity. It is distinct from
				' EmployeeSalaryDetail, which casts to EmployeeSalaryDetailEntity, so the two
				' names must not be swapped by a caller.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryEntity))
					End If

				' Two Payee Via labels cast to PayeeEntity, following the same
				' flag-then-guarded-append order as every other collection case.
				Case "PayeeCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.PayeeCollectionViaMiscellaneousPayment.Add(CType(entity, PayeeEntity))
					End If

				Case "PayeeCollectionViaWithdrawal"
					Me._alreadyFetchedPayeeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.PayeeCollectionViaWithdrawal.Add(CType(entity, PayeeEntity))
					End If

				' Ten PaymentType Via labels follow, the largest group after CashAccount. All ten
				' cast to PaymentTypeEntity, so an entity given under any of them is checked the
				' same way and lands only in the collection that the label names.
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaCustomerPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaWithdrawal"
					Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaWithdrawal.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousPayment.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousRevenue.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaCustomerReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If

				' Two Vendor Via labels cast to VendorEntity. This is a different type from the
				' VendorPaymentVoucherEntity and VendorReceiptVoucherEntity collections filled
				' earlier.
				Case "VendorCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorPaymentVoucher.Add(CType(entity, VendorEntity))
					End If

				' This is the last label. The Select Case has no Case Else, so a name that matched
				' none of the labels above reaches the end without any flag, property or
				' collection changing.
				Case "VendorCollectionViaVendorReceiptVoucher"
					Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorReceiptVoucher.Add(CType(entity, VendorEntity))
					End If
			End Select
		End Sub

#End Region

	End Class
End Namespace
