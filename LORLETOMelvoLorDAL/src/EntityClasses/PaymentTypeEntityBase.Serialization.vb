Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary> Required for binary serialization support.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			' Writes every related collection of the payment type, each with its always-fetch and
			' already-fetched flags, then hands over to the base class. There are 64 collections
			' at three values each, so a record not marked for deletion adds 192 entries before
			' the base class adds its own. A record marked for deletion adds the same 192 entries,
			' of which 64 are Nothing.
			Dim entity As IEntity = Nothing
			' Every collection key below gets its value through this one variable. It is typed as
			' IEntityCollection, so each field assigned to it must convert to that interface.
			' Reading a field runs no property getter, so this method loads nothing. What is
			' written is exactly what each field holds at the moment of the call: a filled
			' collection, an empty one or Nothing.
			Dim collection As IEntityCollection = Nothing

			' Each block resets the shared variable to Nothing before the deletion test. Because
			' of this, a record marked for deletion writes Nothing under every collection key,
			' never the collection left by the block before. Keep the reset if a block is copied,
			' moved or given a condition of its own.
			collection = Nothing
			' A record marked for deletion stores none of its related collections, only the flags
			' and the base class state. The receiving side then finds Nothing under each
			' collection key and gets no related entities for that record.
			If Not Me.MarkedForDeletion Then collection = Me._bankDepositDetail
			' The string is the name the value is read back under, so whatever reads this data
			' must use the same name, character for character. SerializationInfo.AddValue throws a
			' SerializationException when a name is added twice, so every key must stay unique
			' across this method and the base classes. Nothing is an accepted value and is stored
			' as a null entry.
			info.AddValue("_bankDepositDetail", collection)
			' The two fetch flags are written whatever the deletion state. For a record marked for
			' deletion, the stream can therefore hold True for the already-fetched flag next to a
			' Nothing collection.
			info.AddValue("_alwaysFetchBankDepositDetail", Me._alwaysFetchBankDepositDetail)
			' The key names follow one pattern. The collection key is the field name. Each flag
			' key puts _alwaysFetch or _alreadyFetched before the field name, with its first
			' letter raised to upper case, so _bankDepositDetail gives
			' _alwaysFetchBankDepositDetail. The keys are literal strings, so renaming a field
			' leaves its three keys unchanged until they are edited here too. After this block the
			' info object holds 3 of the 192 entries this method adds.
			info.AddValue("_alreadyFetchedBankDepositDetail", Me._alreadyFetchedBankDepositDetail)

			' Every related collection uses the same three-key shape: the collection or Nothing,
			' its always-fetch flag and its already-fetched flag. A new related field needs all
			' three keys here, in a block of this shape, including the reset to Nothing.
			collection = Nothing
			' When the record is not marked for deletion, the object held in
			' _customerPaymentVoucher goes into info as it is. This method makes no copy of it and
			' does not look inside it.
			If Not Me.MarkedForDeletion Then collection = Me._customerPaymentVoucher
			' On deletion this key is still added, with Nothing as its value, rather than left
			' out. The set of 192 names is therefore the same in both states, and a lookup of this
			' name finds an entry either way.
			info.AddValue("_customerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchCustomerPaymentVoucher", Me._alwaysFetchCustomerPaymentVoucher)
			' After this block the info object holds 6 entries from this method. Each block adds
			' exactly three, so the count after block n is 3 times n.
			info.AddValue("_alreadyFetchedCustomerPaymentVoucher", Me._alreadyFetchedCustomerPaymentVoucher)

			collection = Nothing
			' Each block reads MarkedForDeletion again. Nothing in this method changes it, so all
			' 64 tests give the same answer within one call.
			If Not Me.MarkedForDeletion Then collection = Me._customerReceiptVoucher
			info.AddValue("_customerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCustomerReceiptVoucher", Me._alwaysFetchCustomerReceiptVoucher)
			' Running total after the customer receipt voucher block: 9 entries.
			info.AddValue("_alreadyFetchedCustomerReceiptVoucher", Me._alreadyFetchedCustomerReceiptVoucher)

			' While every block tests the same MarkedForDeletion value, the variable is already
			' Nothing in the deleted case, because no earlier block assigned it. The reset starts
			' to matter as soon as one block uses a condition different from the others. Without
			' it, such a block could write a collection taken from an earlier block under its own
			' key.
			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._employeePaymentVoucher
			info.AddValue("_employeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
			' Running total after the employee payment voucher block: 12 entries.
			info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)

			collection = Nothing
			' Six of the Via collections further down are reached through employee receipt
			' voucher: bank, bank account, cash account, currency, employee and employee purpose.
			' Each of them has its own keys, so removing this block leaves those six blocks and
			' their entries in place.
			If Not Me.MarkedForDeletion Then collection = Me._employeeReceiptVoucher
			info.AddValue("_employeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
			' Running total after the employee receipt voucher block: 15 entries.
			info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)

			collection = Nothing
			' Employee salary detail is also the route for six Via collections below: account
			' cheque, bank account, cash account, currency, employee and employee salary.
			If Not Me.MarkedForDeletion Then collection = Me._employeeSalaryDetail
			info.AddValue("_employeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
			' Running total after the employee salary detail block: 18 entries.
			info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)

			collection = Nothing
			' Five Via collections below go through miscellaneous payment: account cheque, bank
			' account, cash account, currency and payee.
			If Not Me.MarkedForDeletion Then collection = Me._miscellaneousPayment
			info.AddValue("_miscellaneousPayment", collection)
			info.AddValue("_alwaysFetchMiscellaneousPayment", Me._alwaysFetchMiscellaneousPayment)
			' Running total after the miscellaneous payment block: 21 entries.
			info.AddValue("_alreadyFetchedMiscellaneousPayment", Me._alreadyFetchedMiscellaneousPayment)

			collection = Nothing
			' Four Via collections below go through miscellaneous revenue: bank, bank account,
			' cash account and currency. No account cheque collection is reached this way.
			If Not Me.MarkedForDeletion Then collection = Me._miscellaneousRevenue
			info.AddValue("_miscellaneousRevenue", collection)
			info.AddValue("_alwaysFetchMiscellaneousRevenue", Me._alwaysFetchMiscellaneousRevenue)
			' Running total after the miscellaneous revenue block: 24 entries.
			info.AddValue("_alreadyFetchedMiscellaneousRevenue", Me._alreadyFetchedMiscellaneousRevenue)

			collection = Nothing
			' Only one Via collection, the pos collection near the end of the method, is reached
			' through this detail.
			If Not Me.MarkedForDeletion Then collection = Me._pospaymentDetail
			info.AddValue("_pospaymentDetail", collection)
			info.AddValue("_alwaysFetchPospaymentDetail", Me._alwaysFetchPospaymentDetail)
			' Running total after the pos payment detail block: 27 entries.
			info.AddValue("_alreadyFetchedPospaymentDetail", Me._alreadyFetchedPospaymentDetail)

			collection = Nothing
			' Five Via collections below go through vendor payment voucher: account cheque, bank,
			' bank account, cash account and vendor.
			If Not Me.MarkedForDeletion Then collection = Me._vendorPaymentVoucher
			info.AddValue("_vendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchVendorPaymentVoucher", Me._alwaysFetchVendorPaymentVoucher)
			' Running total after the vendor payment voucher block: 30 entries.
			info.AddValue("_alreadyFetchedVendorPaymentVoucher", Me._alreadyFetchedVendorPaymentVoucher)

			collection = Nothing
			' Four Via collections below go through vendor receipt voucher: bank, bank account,
			' cash account and vendor.
			If Not Me.MarkedForDeletion Then collection = Me._vendorReceiptVoucher
			info.AddValue("_vendorReceiptVoucher", collection)
			info.AddValue("_alwaysFetchVendorReceiptVoucher", Me._alwaysFetchVendorReceiptVoucher)
			' Running total after the vendor receipt voucher block: 33 entries.
			info.AddValue("_alreadyFetchedVendorReceiptVoucher", Me._alreadyFetchedVendorReceiptVoucher)

			collection = Nothing
			' Four Via collections below go through withdrawal: account cheque, bank account, cash
			' account and payee.
			If Not Me.MarkedForDeletion Then collection = Me._withdrawal
			info.AddValue("_withdrawal", collection)
			info.AddValue("_alwaysFetchWithdrawal", Me._alwaysFetchWithdrawal)
			' The twelve direct collections end here at 36 entries. The remaining 52 blocks hold
			' Via collections and add 156 more, which makes 192.
			info.AddValue("_alreadyFetchedWithdrawal", Me._alreadyFetchedWithdrawal)

			' The collections from here on, named with Via, follow the same rule as the direct
			' ones above: gated on the same deletion test, with the same three keys. With the
			' binary formatter, an object reached through more than one of these collections is
			' stored once and comes back as one shared instance. Writing both a direct and a Via
			' collection therefore does not duplicate shared entities.
			collection = Nothing
			' The account cheque group has six blocks. They go through withdrawal, vendor payment
			' voucher, employee payment voucher, employee salary detail, customer payment voucher
			' and miscellaneous payment. None goes through a receipt voucher or miscellaneous
			' revenue.
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaWithdrawal
			info.AddValue("_accountChequeCollectionViaWithdrawal", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaWithdrawal", Me._alwaysFetchAccountChequeCollectionViaWithdrawal)
			' Running total after this block: 39 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaWithdrawal", Me._alreadyFetchedAccountChequeCollectionViaWithdrawal)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaVendorPaymentVoucher
			info.AddValue("_accountChequeCollectionViaVendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher)
			' Running total after this block: 42 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaEmployeePaymentVoucher
			info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
			' Running total after this block: 45 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaEmployeeSalaryDetail
			info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
			' Running total after this block: 48 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaCustomerPaymentVoucher
			info.AddValue("_accountChequeCollectionViaCustomerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher)
			' Running total after this block: 51 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._accountChequeCollectionViaMiscellaneousPayment
			info.AddValue("_accountChequeCollectionViaMiscellaneousPayment", collection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment", Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment)
			' The account cheque group ends here at 54 entries.
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment", Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment)

			' The bank, bank account, cash account and currency collections below each appear once
			' per voucher or detail type they are reached through. Each is a separate field with
			' its own key and its own pair of flags, and none shares a flag with another.
			collection = Nothing
			' The bank group has five blocks. They go through vendor receipt voucher, employee
			' receipt voucher, miscellaneous revenue, vendor payment voucher and customer receipt
			' voucher.
			If Not Me.MarkedForDeletion Then collection = Me._bankCollectionViaVendorReceiptVoucher
			info.AddValue("_bankCollectionViaVendorReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankCollectionViaVendorReceiptVoucher", Me._alwaysFetchBankCollectionViaVendorReceiptVoucher)
			' Running total after this block: 57 entries.
			info.AddValue("_alreadyFetchedBankCollectionViaVendorReceiptVoucher", Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankCollectionViaEmployeeReceiptVoucher
			info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankCollectionViaMiscellaneousRevenue
			info.AddValue("_bankCollectionViaMiscellaneousRevenue", collection)
			info.AddValue("_alwaysFetchBankCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankCollectionViaMiscellaneousRevenue)
			' Running total after the miscellaneous revenue bank block: 63 entries.
			info.AddValue("_alreadyFetchedBankCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankCollectionViaVendorPaymentVoucher
			info.AddValue("_bankCollectionViaVendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchBankCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankCollectionViaCustomerReceiptVoucher
			info.AddValue("_bankCollectionViaCustomerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher)
			' The bank group ends here at 69 entries.
			info.AddValue("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher)

			collection = Nothing
			' The bank account group has ten blocks, one for each direct type except bank deposit
			' detail and pos payment detail. The cash account group further down covers the same
			' ten types in a different order.
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaMiscellaneousPayment
			info.AddValue("_bankAccountCollectionViaMiscellaneousPayment", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment)
			' Running total after this block: 72 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaWithdrawal
			info.AddValue("_bankAccountCollectionViaWithdrawal", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaWithdrawal", Me._alwaysFetchBankAccountCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaWithdrawal", Me._alreadyFetchedBankAccountCollectionViaWithdrawal)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaEmployeeReceiptVoucher
			info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
			' Running total after the employee receipt voucher bank account block: 78 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaMiscellaneousRevenue
			info.AddValue("_bankAccountCollectionViaMiscellaneousRevenue", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaCustomerPaymentVoucher
			info.AddValue("_bankAccountCollectionViaCustomerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher)
			' Running total after the customer payment voucher bank account block: 84 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaEmployeePaymentVoucher
			info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaEmployeeSalaryDetail
			info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
			' Running total after the employee salary detail bank account block: 90 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaCustomerReceiptVoucher
			info.AddValue("_bankAccountCollectionViaCustomerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaVendorReceiptVoucher
			info.AddValue("_bankAccountCollectionViaVendorReceiptVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher)
			' Running total after the vendor receipt voucher bank account block: 96 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._bankAccountCollectionViaVendorPaymentVoucher
			info.AddValue("_bankAccountCollectionViaVendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher)
			' The bank account group ends here at 99 entries.
			info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher)

			collection = Nothing
			' This is the only Via collection reached through bank deposit detail. The direct
			' collection for that detail is the first block of this method.
			If Not Me.MarkedForDeletion Then collection = Me._bankDepositCollectionViaBankDepositDetail
			info.AddValue("_bankDepositCollectionViaBankDepositDetail", collection)
			info.AddValue("_alwaysFetchBankDepositCollectionViaBankDepositDetail", Me._alwaysFetchBankDepositCollectionViaBankDepositDetail)
			' Running total after the bank deposit block: 102 entries.
			info.AddValue("_alreadyFetchedBankDepositCollectionViaBankDepositDetail", Me._alreadyFetchedBankDepositCollectionViaBankDepositDetail)

			collection = Nothing
			' The cash account group has ten blocks over the same ten types as the bank account
			' group. The keys differ only in the cashAccount prefix, so no name collides with a
			' bank account key.
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaWithdrawal
			info.AddValue("_cashAccountCollectionViaWithdrawal", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaWithdrawal", Me._alwaysFetchCashAccountCollectionViaWithdrawal)
			' Running total after this block: 105 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaWithdrawal", Me._alreadyFetchedCashAccountCollectionViaWithdrawal)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaVendorPaymentVoucher
			info.AddValue("_cashAccountCollectionViaVendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaVendorReceiptVoucher
			info.AddValue("_cashAccountCollectionViaVendorReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaVendorReceiptVoucher)
			' Running total after the vendor receipt voucher cash account block: 111 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaMiscellaneousPayment
			info.AddValue("_cashAccountCollectionViaMiscellaneousPayment", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaMiscellaneousRevenue
			info.AddValue("_cashAccountCollectionViaMiscellaneousRevenue", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue)
			' Running total after the miscellaneous revenue cash account block: 117 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaEmployeeSalaryDetail
			info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaEmployeeReceiptVoucher
			info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
			' Running total after the employee receipt voucher cash account block: 123 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaEmployeePaymentVoucher
			info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaCustomerReceiptVoucher
			info.AddValue("_cashAccountCollectionViaCustomerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher)
			' Running total after the customer receipt voucher cash account block: 129 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._cashAccountCollectionViaCustomerPaymentVoucher
			info.AddValue("_cashAccountCollectionViaCustomerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher)
			' The cash account group ends here at 132 entries.
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher)

			collection = Nothing
			' The currency group has seven blocks. None goes through a vendor voucher, withdrawal,
			' bank deposit detail or pos payment detail.
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaCustomerReceiptVoucher
			info.AddValue("_currencyCollectionViaCustomerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher)
			' Running total after this block: 135 entries.
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaMiscellaneousRevenue
			info.AddValue("_currencyCollectionViaMiscellaneousRevenue", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue", Me._alwaysFetchCurrencyCollectionViaMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaEmployeeReceiptVoucher
			info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
			' Running total after the employee receipt voucher currency block: 141 entries.
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaCustomerPaymentVoucher
			info.AddValue("_currencyCollectionViaCustomerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaEmployeeSalaryDetail
			info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
			' Running total after the employee salary detail currency block: 147 entries.
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaEmployeePaymentVoucher
			info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._currencyCollectionViaMiscellaneousPayment
			info.AddValue("_currencyCollectionViaMiscellaneousPayment", collection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment", Me._alwaysFetchCurrencyCollectionViaMiscellaneousPayment)
			' The currency group ends here at 153 entries.
			info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment)

			' The party collections that follow (customer, employee, payee, point of sale and
			' vendor) are handled exactly like the ones above. Adding or removing one of them
			' changes the entry count by three.
			collection = Nothing
			' Two customer collections follow, one through customer payment voucher and one
			' through customer receipt voucher. Each has its own keys and flags.
			If Not Me.MarkedForDeletion Then collection = Me._customerCollectionViaCustomerPaymentVoucher
			info.AddValue("_customerCollectionViaCustomerPaymentVoucher", collection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher)
			' Running total after this block: 156 entries.
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._customerCollectionViaCustomerReceiptVoucher
			info.AddValue("_customerCollectionViaCustomerReceiptVoucher", collection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher)
			' Running total after this block: 159 entries.
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher)

			collection = Nothing
			' Three employee collections follow. They go through employee salary detail, employee
			' payment voucher and employee receipt voucher.
			If Not Me.MarkedForDeletion Then collection = Me._employeeCollectionViaEmployeeSalaryDetail
			info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
			' Running total after this block: 162 entries.
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._employeeCollectionViaEmployeePaymentVoucher
			info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._employeeCollectionViaEmployeeReceiptVoucher
			info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
			' Running total after the last employee block: 168 entries.
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			' The employee purpose collections go through the two employee vouchers only, not
			' through employee salary detail.
			If Not Me.MarkedForDeletion Then collection = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
			info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", collection)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
			' Running total after this block: 171 entries.
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._employeePurposeCollectionViaEmployeePaymentVoucher
			info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", collection)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
			' Running total after this block: 174 entries.
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)

			collection = Nothing
			' Employee salary detail also feeds the employee collection above. The two are
			' separate fields with separate keys, so each is written on its own.
			If Not Me.MarkedForDeletion Then collection = Me._employeeSalaryCollectionViaEmployeeSalaryDetail
			info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", collection)
			info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
			' Running total after this block: 177 entries.
			info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)

			collection = Nothing
			' The two payee collections go through miscellaneous payment and withdrawal.
			If Not Me.MarkedForDeletion Then collection = Me._payeeCollectionViaMiscellaneousPayment
			info.AddValue("_payeeCollectionViaMiscellaneousPayment", collection)
			info.AddValue("_alwaysFetchPayeeCollectionViaMiscellaneousPayment", Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment)
			' Running total after this block: 180 entries.
			info.AddValue("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._payeeCollectionViaWithdrawal
			info.AddValue("_payeeCollectionViaWithdrawal", collection)
			info.AddValue("_alwaysFetchPayeeCollectionViaWithdrawal", Me._alwaysFetchPayeeCollectionViaWithdrawal)
			' Running total after this block: 183 entries.
			info.AddValue("_alreadyFetchedPayeeCollectionViaWithdrawal", Me._alreadyFetchedPayeeCollectionViaWithdrawal)

			collection = Nothing
			' The pos collection is reached only through pos payment detail.
			If Not Me.MarkedForDeletion Then collection = Me._posCollectionViaPospaymentDetail
			info.AddValue("_posCollectionViaPospaymentDetail", collection)
			info.AddValue("_alwaysFetchPosCollectionViaPospaymentDetail", Me._alwaysFetchPosCollectionViaPospaymentDetail)
			' Running total after this block: 186 entries.
			info.AddValue("_alreadyFetchedPosCollectionViaPospaymentDetail", Me._alreadyFetchedPosCollectionViaPospaymentDetail)

			collection = Nothing
			' The last two blocks hold the vendor collections, one through each vendor voucher.
			If Not Me.MarkedForDeletion Then collection = Me._vendorCollectionViaVendorPaymentVoucher
			info.AddValue("_vendorCollectionViaVendorPaymentVoucher", collection)
			info.AddValue("_alwaysFetchVendorCollectionViaVendorPaymentVoucher", Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher)
			' Running total after this block: 189 entries.
			info.AddValue("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher", Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher)

			collection = Nothing
			If Not Me.MarkedForDeletion Then collection = Me._vendorCollectionViaVendorReceiptVoucher
			info.AddValue("_vendorCollectionViaVendorReceiptVoucher", collection)
			info.AddValue("_alwaysFetchVendorCollectionViaVendorReceiptVoucher", Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher)
			' With this flag all 64 blocks are written: 64 collection entries and 128 flag
			' entries, 192 in all, before the base class call adds its own.
			info.AddValue("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher", Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher)

			' The base class state is added after all related collections. Lookup in
			' SerializationInfo is by name, so this order does not change what is read back.
			' Without this call, none of the state kept by CommonEntityBase and its bases is
			' written. A key used both here and in a base class makes AddValue throw at this
			' point, not earlier. The streaming context is passed on unchanged; this method does
			' not read it.
			MyBase.GetObjectData(info, context)
		End Sub

	End Class
End Namespace
