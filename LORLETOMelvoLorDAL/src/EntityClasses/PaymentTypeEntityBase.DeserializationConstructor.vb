' Rebuilds a payment-type entity from serialized data. The base class restores its own state
' first. The constructor then pulls sixty-four related collections out of the SerializationInfo by
' string key, each followed by two Boolean flags stored under matching keys, and finally calls
' FixupDeserialization with the field-info and persistence-info provider singletons. Every read is
' a lookup by name, so the sequence of reads is free, but the base call must come first and the
' fixup call last. The key strings are the shared contract: each must match a name present in the
' serialized data. Option Strict Off relaxes implicit conversions for the file, though every
' collection read here casts explicitly with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
Partial Public MustInherit Class PaymentTypeEntityBase
    Inherits CommonEntityBase

#Region "Constructors"

	''' <summary> Deserialization constructor. </summary>
	''' <param name="info">The serialization info.</param>
	''' <param name="context">The streaming context.</param>
	''' <remarks>Used for deserialization of the object, when the object is passed through serialization.</remarks>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		' Runs before any field below is read, so the base class restores its own serialized state
		' first. The same info and context objects are handed on unchanged, and the context is
		' used nowhere else in this constructor. Being Protected, the constructor can only be
		' chained to from derived types, not called by outside code.
		MyBase.New(info, context)
		' ----- DESERIALIZE COLLECTIONS -----
		_bankDepositDetail = CType(info.GetValue("_bankDepositDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection)
		' GetBoolean throws a SerializationException when the key is absent rather than defaulting
		' to False. A stream that lacks any one of these flag keys therefore aborts the whole
		' deserialization instead of producing an entity with a silently reset flag.
		_alwaysFetchBankDepositDetail = info.GetBoolean("_alwaysFetchBankDepositDetail")
		' The flag pair is copied exactly as stored, with no check against the collection just
		' read. A flag restored as True sits next to whatever the collection read produced,
		' including Nothing.
		_alreadyFetchedBankDepositDetail = info.GetBoolean("_alreadyFetchedBankDepositDetail")

		' When the value stored under the key is Nothing, GetValue returns Nothing and CType
		' passes it through. After this constructor, any of the collection fields can therefore be
		' Nothing, and code reading them after deserialization has to allow for that rather than
		' assume an empty collection.
		_customerPaymentVoucher = CType(info.GetValue("_customerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection)
		_alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
		' Each block of three reads uses the field name itself as its key, for example
		' "_customerPaymentVoucher" for the collection and "_alreadyFetchedCustomerPaymentVoucher"
		' for its second flag. Renaming a field is harmless as long as the string literal is left
		' alone. Editing the literal stops the value from being found in data written under the
		' old name.
		_alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")

		' SerializationInfo is a keyed store, not a sequential stream, so these blocks need not
		' follow the sequence in which the values were added. Moving this customer receipt block
		' above the customer payment block would read exactly the same values.
		_customerReceiptVoucher = CType(info.GetValue("_customerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection)
		_alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
		_alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")

		' The type arguments are written fully qualified even though the CollectionClasses
		' namespace is imported, so a short name such as EmployeePaymentVoucherCollection would
		' resolve to the same type. Whichever form is used, the GetType argument and the CType
		' target must name the same collection type.
		_employeePaymentVoucher = CType(info.GetValue("_employeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)
		_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
		_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")

		' To add another related collection, a new block of three reads goes among these with keys
		' that exactly match names present in the serialized data. A block added on the reading
		' side alone makes every deserialization throw, since no existing stream contains the new
		' keys.
		_employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)
		_alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
		_alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")

		' No read in this constructor is guarded. If any lookup or cast throws, the exception
		' leaves the constructor, and this code applies no fallback or default value to the field
		' concerned or to any later field.
		_employeeSalaryDetail = CType(info.GetValue("_employeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)
		_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
		_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")

		_miscellaneousPayment = CType(info.GetValue("_miscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)
		' Flags are fetched with GetBoolean rather than GetValue plus a cast. GetBoolean returns a
		' stored Boolean directly and otherwise converts the stored value through the formatter's
		' converter, so a flag stored as another convertible type is converted rather than
		' rejected.
		_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
		_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")

		' Each GetValue call names the expected type as well as the key. If the value stored under
		' "_miscellaneousRevenue" were some other type, GetValue would attempt a conversion
		' through the formatter's converter. For a collection type that attempt throws here,
		' rather than leaving a wrong-typed field to surface later.
		_miscellaneousRevenue = CType(info.GetValue("_miscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection)
		_alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
		_alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")

		' The key spells the name "_pospaymentDetail", with a lower-case p after "pos". The
		' literal has to be reproduced exactly as written wherever the same value is stored or
		' read, since a key that differs in any character is a different entry.
		_pospaymentDetail = CType(info.GetValue("_pospaymentDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection)
		_alwaysFetchPospaymentDetail = info.GetBoolean("_alwaysFetchPospaymentDetail")
		_alreadyFetchedPospaymentDetail = info.GetBoolean("_alreadyFetchedPospaymentDetail")

		_vendorPaymentVoucher = CType(info.GetValue("_vendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection)
		_alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
		_alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")

		' In the twelve keys without "Via", the collection type is named after the key itself:
		' "_vendorReceiptVoucher" holds a VendorReceiptVoucherCollection. The "Via" keys that
		' follow hold collections of other types.
		_vendorReceiptVoucher = CType(info.GetValue("_vendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection)
		_alwaysFetchVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorReceiptVoucher")
		_alreadyFetchedVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorReceiptVoucher")

		' This is the last of the twelve blocks whose keys carry no "Via" part. Every key from the
		' next block on ends in "Via" followed by the name used by one of these twelve; for
		' instance, "_accountChequeCollectionViaWithdrawal" ends with the name used by this
		' "_withdrawal" block.
		_withdrawal = CType(info.GetValue("_withdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)
		_alwaysFetchWithdrawal = info.GetBoolean("_alwaysFetchWithdrawal")
		_alreadyFetchedWithdrawal = info.GetBoolean("_alreadyFetchedWithdrawal")

		' AccountChequeCollection is read here and in five further blocks, six in all, each under
		' its own key. Because all six requests name the same type, exchanging two of these keys
		' would still compile and run, silently giving each field the other's contents. The
		' key-to-field pairing is the only thing that keeps them apart.
		_accountChequeCollectionViaWithdrawal = CType(info.GetValue("_accountChequeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaWithdrawal")
		_alreadyFetchedAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaWithdrawal")

		_accountChequeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher")
		_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher")

		' Flag keys derive from the collection key by replacing the leading underscore and
		' lower-case letter with "_alwaysFetch" or "_alreadyFetched" plus the upper-case letter.
		' For example, "_accountChequeCollectionViaEmployeePaymentVoucher" becomes
		' "_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher". Keeping this pattern
		' makes a mistyped key easy to spot.
		_accountChequeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")

		_accountChequeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")

		_accountChequeCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher")
		_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher")

		' This block ends the six AccountChequeCollection reads. None of them is conditional, so a
		' stream missing even one of the six keys throws at that read rather than leaving that
		' field unset.
		_accountChequeCollectionViaMiscellaneousPayment = CType(info.GetValue("_accountChequeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
		_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment")
		_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment")

		' BankCollection follows the same pattern with five keys, running from here to the block
		' keyed with the customer receipt voucher suffix. Again, the type alone cannot tell the
		' five apart.
		_bankCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
		_alwaysFetchBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorReceiptVoucher")
		_alreadyFetchedBankCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorReceiptVoucher")

		_bankCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
		_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")

		_bankCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
		_alwaysFetchBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankCollectionViaMiscellaneousRevenue")
		_alreadyFetchedBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankCollectionViaMiscellaneousRevenue")

		_bankCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
		_alwaysFetchBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorPaymentVoucher")
		_alreadyFetchedBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorPaymentVoucher")

		_bankCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
		_alwaysFetchBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaCustomerReceiptVoucher")
		_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher")

		' BankAccountCollection and CashAccountCollection are the most repeated types, ten blocks
		' each, starting here and at the first cash account block. At three reads per block, these
		' two types account for sixty of the constructor's one hundred ninety-two reads.
		_bankAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment")
		_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment")

		' Keys that share a suffix under different types are separate entries, such as
		' "_bankAccountCollectionViaWithdrawal" here and "_accountChequeCollectionViaWithdrawal"
		' earlier. Only the whole key identifies a value, never the suffix alone.
		_bankAccountCollectionViaWithdrawal = CType(info.GetValue("_bankAccountCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchBankAccountCollectionViaWithdrawal")
		_alreadyFetchedBankAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaWithdrawal")

		_bankAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")

		_bankAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue")
		_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue")

		_bankAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher")
		_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher")

		_bankAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")

		_bankAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")

		_bankAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher")
		_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher")

		_bankAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher")
		_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher")

		' This block closes the ten BankAccountCollection blocks. The next block is the only one
		' that requests BankDepositCollection, so that key is the single place this type is
		' restored; the same holds later for EmployeeSalaryCollection and PosCollection.
		_bankAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
		_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher")
		_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher")

		_bankDepositCollectionViaBankDepositDetail = CType(info.GetValue("_bankDepositCollectionViaBankDepositDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection)
		_alwaysFetchBankDepositCollectionViaBankDepositDetail = info.GetBoolean("_alwaysFetchBankDepositCollectionViaBankDepositDetail")
		_alreadyFetchedBankDepositCollectionViaBankDepositDetail = info.GetBoolean("_alreadyFetchedBankDepositCollectionViaBankDepositDetail")

		' The ten CashAccountCollection blocks begin here. Their keys use the same ten suffixes as
		' the BankAccountCollection blocks but in a different sequence, which changes nothing
		' because each value is found by key.
		_cashAccountCollectionViaWithdrawal = CType(info.GetValue("_cashAccountCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchCashAccountCollectionViaWithdrawal")
		_alreadyFetchedCashAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaWithdrawal")

		_cashAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher")
		_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher")

		_cashAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher")
		_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher")

		_cashAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment")
		_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment")

		_cashAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue")
		_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue")

		_cashAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")

		_cashAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")

		_cashAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")

		_cashAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher")
		_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher")

		_cashAccountCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
		_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher")
		_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher")

		' CurrencyCollection is read under seven keys, from here through the miscellaneous payment
		' suffix. Compared with the ten suffixes of the two preceding runs, it has no Withdrawal,
		' VendorPaymentVoucher or VendorReceiptVoucher key.
		_currencyCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_currencyCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher")
		_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher")

		_currencyCollectionViaMiscellaneousRevenue = CType(info.GetValue("_currencyCollectionViaMiscellaneousRevenue", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue")
		_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue")

		_currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")

		_currencyCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_currencyCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher")
		_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher")

		_currencyCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")

		_currencyCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")

		_currencyCollectionViaMiscellaneousPayment = CType(info.GetValue("_currencyCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
		_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment")
		_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment")

		' Each remaining type is read under one to three keys. CustomerCollection,
		' EmployeePurposeCollection, PayeeCollection and VendorCollection are read twice each,
		' EmployeeCollection three times, and EmployeeSalaryCollection and PosCollection once
		' each.
		_customerCollectionViaCustomerPaymentVoucher = CType(info.GetValue("_customerCollectionViaCustomerPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
		_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher")
		_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher")

		_customerCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_customerCollectionViaCustomerReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
		_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher")
		_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher")

		' The three EmployeeCollection keys use the suffixes EmployeeSalaryDetail,
		' EmployeePaymentVoucher and EmployeeReceiptVoucher, matching three of the twelve directly
		' restored collections.
		_employeeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
		_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")

		_employeeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
		_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")

		_employeeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
		_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")

		' EmployeePurposeCollection is read under the employee receipt and payment voucher
		' suffixes but not the salary detail suffix, while EmployeeSalaryCollection in a later
		' block uses only the salary detail suffix. No type-and-suffix combination repeats
		' anywhere in the constructor, so every key here is distinct.
		_employeePurposeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
		_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
		_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")

		_employeePurposeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
		_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
		_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")

		_employeeSalaryCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)
		_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
		_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")

		_payeeCollectionViaMiscellaneousPayment = CType(info.GetValue("_payeeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)
		_alwaysFetchPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPayeeCollectionViaMiscellaneousPayment")
		_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment")

		_payeeCollectionViaWithdrawal = CType(info.GetValue("_payeeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection)
		_alwaysFetchPayeeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPayeeCollectionViaWithdrawal")
		_alreadyFetchedPayeeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPayeeCollectionViaWithdrawal")

		' This is the only "Via" key built on the "_pospaymentDetail" suffix, and it keeps the
		' same lower-case spelling after "Pos". The type requested is PosCollection, whereas the
		' direct block for that suffix requested PospaymentDetailCollection.
		_posCollectionViaPospaymentDetail = CType(info.GetValue("_posCollectionViaPospaymentDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection)
		_alwaysFetchPosCollectionViaPospaymentDetail = info.GetBoolean("_alwaysFetchPosCollectionViaPospaymentDetail")
		_alreadyFetchedPosCollectionViaPospaymentDetail = info.GetBoolean("_alreadyFetchedPosCollectionViaPospaymentDetail")

		_vendorCollectionViaVendorPaymentVoucher = CType(info.GetValue("_vendorCollectionViaVendorPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
		_alwaysFetchVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorPaymentVoucher")
		_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher")

		' This is the final block. FixupDeserialization is called only after it, so whatever that
		' call does with the entity's fields sees all sixty-four collections and all one hundred
		' twenty-eight flags already assigned. Moving a block below that call, or the call above a
		' block, would let it run while that field still holds its default.
		_vendorCollectionViaVendorReceiptVoucher = CType(info.GetValue("_vendorCollectionViaVendorReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)),LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
		_alwaysFetchVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorReceiptVoucher")
		' Like every other flag read, this one has no fallback. A stream missing only this last
		' key throws after all earlier reads have already succeeded, so where a missing key sits
		' in this list decides how much work is done before the exception.
		_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher")

		' ----- FIXUP ENTITY FIELDS -----
		' ----- Fixup entity fields so that object field pointers (pk -&gt; fk) are set to the right instances -----
		FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

	End Sub

#End Region


End Class
End Namespace
