Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.InheritanceInfoProviders
Imports LORLETO.MelvoLor.DAL.ValidatorClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase 
		Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region


#Region "Protected Constructor for deserialization"
		''' <summary>
		''' Deserialization constructor. The runtime formatter calls it when an instance is rebuilt
		''' from a SerializationInfo, so it is Protected and not meant for direct use. Every value
		''' is looked up by its string key, and each key must match exactly the name the value was
		''' stored under. If a key is missing, SerializationInfo throws a SerializationException.
		''' The object is then never constructed, so a stream that lacks even one of these keys
		''' cannot be read back at all. To add or rename a member, the stored key and the key read
		''' here must change together.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Visual Basic requires the base constructor call to be the first statement. The base
			' type restores its own members from the same info and context before this class reads
			' anything of its own. Both levels share one SerializationInfo, so no key read here
			' may reuse a name the base type also stores.
			MyBase.New(info, context)
			' The read pattern for each relation is one object read followed by its two Boolean
			' flags. The reads are keyed by name, not by position, so their order among themselves
			' does not matter. The only fixed order is the base call first and the fixup last.
			_assetPurchase = DirectCast(info.GetValue("_assetPurchase", GetType(AssetPurchaseCollection)), AssetPurchaseCollection)
			' GetBoolean has no default. A stream that has the collection key but not this flag
			' key still fails with a SerializationException. It does not fall back to False.
			_alwaysFetchAssetPurchase = info.GetBoolean("_alwaysFetchAssetPurchase")
			' This flag is restored along with the collection so that the saved fetch state comes
			' back with the entity. Because both are restored, the deserialized entity keeps the
			' same relation data and flag values it had when it was written.
			_alreadyFetchedAssetPurchase = info.GetBoolean("_alreadyFetchedAssetPurchase")
			' The bank deposit relation repeats the three reads used for the asset purchase
			' relation above: first the list, then its always-fetch flag, then its already-fetched
			' flag. When a key is missing, the read for that key throws. Every field read after
			' that point keeps the value it held before this constructor's body, because the
			' exception leaves the constructor at once.
			_bankDeposit = DirectCast(info.GetValue("_bankDeposit", GetType(BankDepositCollection)), BankDepositCollection)
			' GetBoolean returns the Boolean saved under this key, so a saved True comes back
			' True. No check links this flag to the list read just above. The list may come back
			' as Nothing while either flag is True.
			_alwaysFetchBankDeposit = info.GetBoolean("_alwaysFetchBankDeposit")
			' Both flags of a relation are Boolean, so neither the compiler nor a cast can tell
			' them apart. If this line also used the always-fetch key, it would still run. It
			' would copy one saved flag into both fields, giving True and True where the stream
			' held True and False.
			_alreadyFetchedBankDeposit = info.GetBoolean("_alreadyFetchedBankDeposit")
			' GetValue takes the target type but is declared to return Object, so DirectCast only
			' gives the value its static type for the field. DirectCast converts nothing. An
			' object of another type raises InvalidCastException, while a saved Nothing passes
			' through and leaves the field as Nothing.
			_bankDepositCash = DirectCast(info.GetValue("_bankDepositCash", GetType(BankDepositCashCollection)), BankDepositCashCollection)
			_alwaysFetchBankDepositCash = info.GetBoolean("_alwaysFetchBankDepositCash")
			_alreadyFetchedBankDepositCash = info.GetBoolean("_alreadyFetchedBankDepositCash")
			' When a read here fails, the base type's members and every field above are already
			' assigned. The exception still ends this constructor, so none of the reads below it
			' run. A stream saved while this relation was not stored lacks all three of its keys
			' and fails at this first one.
			_customerCreditMemo = DirectCast(info.GetValue("_customerCreditMemo", GetType(CustomerCreditMemoCollection)), CustomerCreditMemoCollection)
			_alwaysFetchCustomerCreditMemo = info.GetBoolean("_alwaysFetchCustomerCreditMemo")
			_alreadyFetchedCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCustomerCreditMemo")
			' The debit memo and credit memo lists have different collection types. If their keys
			' were swapped here, GetValue would be asked for one type while the stored object has
			' the other. The slip would then end in an exception instead of a wrongly filled
			' field, unlike the groups of one shared type further down.
			_customerDebitMemo = DirectCast(info.GetValue("_customerDebitMemo", GetType(CustomerDebitMemoCollection)), CustomerDebitMemoCollection)
			_alwaysFetchCustomerDebitMemo = info.GetBoolean("_alwaysFetchCustomerDebitMemo")
			_alreadyFetchedCustomerDebitMemo = info.GetBoolean("_alreadyFetchedCustomerDebitMemo")
			' Each relation name appears in three key strings: the bare one and the two with the
			' flag prefixes. Renaming a relation therefore means editing all three keys on these
			' lines. Missing one leaves a key that no longer matches what is stored, and that read
			' throws on every stream.
			_customerPaymentVoucher = DirectCast(info.GetValue("_customerPaymentVoucher", GetType(CustomerPaymentVoucherCollection)), CustomerPaymentVoucherCollection)
			_alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
			_alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")
			' A value saved as Nothing under a list key comes back as Nothing without error, so
			' even a complete stream can leave this field Nothing. Only a missing key fails. An
			' empty or Nothing value does not.
			_customerReceiptVoucher = DirectCast(info.GetValue("_customerReceiptVoucher", GetType(CustomerReceiptVoucherCollection)), CustomerReceiptVoucherCollection)
			_alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
			_alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")
			' The employee addition, benefits calculation and deduction lists each have their own
			' collection type. A list key taken from a neighbour names a stored object of the
			' wrong type, so that slip ends in an exception. A flag key slip among them would pass
			' unnoticed, because every flag is Boolean.
			_employeeAddition = DirectCast(info.GetValue("_employeeAddition", GetType(EmployeeAdditionCollection)), EmployeeAdditionCollection)
			_alwaysFetchEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeAddition")
			_alreadyFetchedEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeAddition")
			' A formatter that rebuilds a whole object graph may hand back an object from GetValue
			' that is not yet fully populated while this constructor runs. This constructor only
			' stores the reference and never looks inside any list. It therefore does not depend
			' on how far the graph has been restored.
			_employeeBenefitsCalculation = DirectCast(info.GetValue("_employeeBenefitsCalculation", GetType(EmployeeBenefitsCalculationCollection)), EmployeeBenefitsCalculationCollection)
			_alwaysFetchEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchEmployeeBenefitsCalculation")
			_alreadyFetchedEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedEmployeeBenefitsCalculation")
			' The base constructor has already read its own keys from this same info. Reading a
			' key a second time is not an error; it simply returns the same stored value again.
			_employeeDeduction = DirectCast(info.GetValue("_employeeDeduction", GetType(EmployeeDeductionCollection)), EmployeeDeductionCollection)
			_alwaysFetchEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeDeduction")
			_alreadyFetchedEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeDeduction")
			' Key lookups compare the whole string exactly, including case and the leading
			' underscore. A key written as "_EmployeePaymentVoucher" or "employeePaymentVoucher"
			' would not find the value saved as "_employeePaymentVoucher", and the read would
			' throw.
			_employeePaymentVoucher = DirectCast(info.GetValue("_employeePaymentVoucher", GetType(EmployeePaymentVoucherCollection)), EmployeePaymentVoucherCollection)
			_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")
			' Deleting this triple would leave three stored values unread, which raises no error.
			' The three fields would then not be restored from the stream at all.
			_employeeReceiptVoucher = DirectCast(info.GetValue("_employeeReceiptVoucher", GetType(EmployeeReceiptVoucherCollection)), EmployeeReceiptVoucherCollection)
			_alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
			_employeeSalaryDetail = DirectCast(info.GetValue("_employeeSalaryDetail", GetType(EmployeeSalaryDetailCollection)), EmployeeSalaryDetailCollection)
			_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")
			' Counting every relation in this constructor gives 91, each read as one list and two
			' flags. A full stream must therefore carry 273 keys for this class, beyond those the
			' base type reads. One absent key among the 273 is enough to fail.
			_journal = DirectCast(info.GetValue("_journal", GetType(JournalCollection)), JournalCollection)
			_alwaysFetchJournal = info.GetBoolean("_alwaysFetchJournal")
			_alreadyFetchedJournal = info.GetBoolean("_alreadyFetchedJournal")
			' The miscellaneous payment list and the miscellaneous revenue list below have
			' different types. Their flag keys, however, differ only in Payment and Revenue. A
			' flag read under the other relation's key would carry that value across without any
			' error.
			_miscellaneousPayment = DirectCast(info.GetValue("_miscellaneousPayment", GetType(MiscellaneousPaymentCollection)), MiscellaneousPaymentCollection)
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")
			_miscellaneousRevenue = DirectCast(info.GetValue("_miscellaneousRevenue", GetType(MiscellaneousRevenueCollection)), MiscellaneousRevenueCollection)
			_alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
			_alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")
			_paymentVoucher = DirectCast(info.GetValue("_paymentVoucher", GetType(PaymentVoucherCollection)), PaymentVoucherCollection)
			_alwaysFetchPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentVoucher")
			_alreadyFetchedPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentVoucher")
			' _purchase and _purchaseCollectionViaPurchaseCost are both PurchaseCollection. Only
			' the key keeps the direct list apart from the one under the PurchaseCost name, and a
			' copied line with the wrong key would still compile and run.
			_purchase = DirectCast(info.GetValue("_purchase", GetType(PurchaseCollection)), PurchaseCollection)
			' This relation's flag keys are the start of the flag keys of the purchase relation
			' read later, such as "_alwaysFetchPurchaseCollectionViaPurchaseCost". If that later
			' key were cut short to "_alwaysFetchPurchase", it would still be found. It would then
			' copy this flag into the other field.
			_alwaysFetchPurchase = info.GetBoolean("_alwaysFetchPurchase")
			_alreadyFetchedPurchase = info.GetBoolean("_alreadyFetchedPurchase")
			' Lookups match whole keys, never prefixes. "_purchaseCost" only finds the value saved
			' under exactly that name. It cannot pick up the longer
			' "_purchaseCostTypeCollectionViaPurchaseCost" entry read further down, even though
			' one name begins with the other.
			_purchaseCost = DirectCast(info.GetValue("_purchaseCost", GetType(PurchaseCostCollection)), PurchaseCostCollection)
			_alwaysFetchPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCost")
			_alreadyFetchedPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCost")
			_purchaseOrder = DirectCast(info.GetValue("_purchaseOrder", GetType(PurchaseOrderCollection)), PurchaseOrderCollection)
			_alwaysFetchPurchaseOrder = info.GetBoolean("_alwaysFetchPurchaseOrder")
			_alreadyFetchedPurchaseOrder = info.GetBoolean("_alreadyFetchedPurchaseOrder")
			' The purchase return relation is read the same way as purchase order above, and
			' neither read depends on the other. Either one fails on its own if its three keys are
			' missing from the stream.
			_purchaseReturn = DirectCast(info.GetValue("_purchaseReturn", GetType(PurchaseReturnCollection)), PurchaseReturnCollection)
			_alwaysFetchPurchaseReturn = info.GetBoolean("_alwaysFetchPurchaseReturn")
			_alreadyFetchedPurchaseReturn = info.GetBoolean("_alreadyFetchedPurchaseReturn")
			_receiptVoucher = DirectCast(info.GetValue("_receiptVoucher", GetType(ReceiptVoucherCollection)), ReceiptVoucherCollection)
			_alwaysFetchReceiptVoucher = info.GetBoolean("_alwaysFetchReceiptVoucher")
			_alreadyFetchedReceiptVoucher = info.GetBoolean("_alreadyFetchedReceiptVoucher")
			' Restoring this list does not set or clear either of its flags. Each flag is taken
			' from its own key, exactly as it was saved, whatever the list holds.
			_servicePurchase = DirectCast(info.GetValue("_servicePurchase", GetType(ServicePurchaseCollection)), ServicePurchaseCollection)
			_alwaysFetchServicePurchase = info.GetBoolean("_alwaysFetchServicePurchase")
			_alreadyFetchedServicePurchase = info.GetBoolean("_alreadyFetchedServicePurchase")
			' _vendor is a VendorCollection, and so are the six vendor members read further down.
			' A key mistake among these seven lines raises no error at runtime. It only puts the
			' wrong list into the field.
			_vendor = DirectCast(info.GetValue("_vendor", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			' This is the last of the 24 direct relations. Every read after it belongs to a
			' relation whose key contains Via.
			_alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
			' The three AccountCollection reads differ only in their key strings. If two keys are
			' swapped, no cast fails, because the types are identical, and each field silently
			' receives the other's list. Check the key against the field name on every line of
			' this block.
			_accountCollectionViaReceiptVoucher = DirectCast(info.GetValue("_accountCollectionViaReceiptVoucher", GetType(AccountCollection)), AccountCollection)
			_alwaysFetchAccountCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchAccountCollectionViaReceiptVoucher")
			_alreadyFetchedAccountCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedAccountCollectionViaReceiptVoucher")
			' The keys in this group differ only after Via. Suppose this line were copied from the
			' one above and only the field name changed, not the key. It would then load the
			' receipt voucher account list into this field with no error.
			_accountCollectionViaPaymentVoucher = DirectCast(info.GetValue("_accountCollectionViaPaymentVoucher", GetType(AccountCollection)), AccountCollection)
			_alwaysFetchAccountCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchAccountCollectionViaPaymentVoucher")
			_alreadyFetchedAccountCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountCollectionViaPaymentVoucher")
			_accountCollectionViaVendor = DirectCast(info.GetValue("_accountCollectionViaVendor", GetType(AccountCollection)), AccountCollection)
			_alwaysFetchAccountCollectionViaVendor = info.GetBoolean("_alwaysFetchAccountCollectionViaVendor")
			_alreadyFetchedAccountCollectionViaVendor = info.GetBoolean("_alreadyFetchedAccountCollectionViaVendor")
			' The four AccountChequeCollection reads follow. As with the account block, the shared
			' type means a swapped key is caught neither by DirectCast nor by the compiler.
			_accountChequeCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_accountChequeCollectionViaCustomerPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher")
			' Suppose the customer payment voucher key were also used on this line. Both fields
			' would then refer to the very same deserialized list object, so a change made through
			' one field would show through the other.
			_accountChequeCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")
			_accountChequeCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_accountChequeCollectionViaMiscellaneousPayment", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment")
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment")
			_accountChequeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")
			' Five BankCollection members are read here. Each key must name its own field, because
			' GetValue returns whatever object is stored under the given key, with no regard to
			' which field is assigned.
			_bankCollectionViaMiscellaneousRevenue = DirectCast(info.GetValue("_bankCollectionViaMiscellaneousRevenue", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankCollectionViaMiscellaneousRevenue")
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankCollectionViaMiscellaneousRevenue")
			' This key and "_bankCollectionViaReceiptVoucher" below differ only by the word
			' Customer. If that word were dropped here, this field would be filled from the
			' receipt voucher entry, and both fields would hold that same list.
			_bankCollectionViaCustomerReceiptVoucher = DirectCast(info.GetValue("_bankCollectionViaCustomerReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher")
			_bankCollectionViaReceiptVoucher = DirectCast(info.GetValue("_bankCollectionViaReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaReceiptVoucher")
			_alreadyFetchedBankCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaReceiptVoucher")
			' Only the word Employee separates this key from "_bankCollectionViaReceiptVoucher"
			' above. If it were dropped here, that list would be loaded a second time.
			_bankCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")
			_bankCollectionViaPaymentVoucher = DirectCast(info.GetValue("_bankCollectionViaPaymentVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaPaymentVoucher")
			_alreadyFetchedBankCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaPaymentVoucher")
			' Nine BankAccountCollection members follow. This is the largest group of one type, so
			' the key on each line matters most here, since nothing else distinguishes the lines.
			_bankAccountCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")
			_bankAccountCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")
			' In this group of nine, every key starts with "_bankAccountCollectionVia", and so
			' does the middle of each flag key. A slip in the tail of any of the group's 27 keys
			' raises no error, as long as the slipped key still names another entry of the group.
			_bankAccountCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")
			_bankAccountCollectionViaCustomerReceiptVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaCustomerReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher")
			_bankAccountCollectionViaBankDeposit = DirectCast(info.GetValue("_bankAccountCollectionViaBankDeposit", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaBankDeposit = info.GetBoolean("_alwaysFetchBankAccountCollectionViaBankDeposit")
			_alreadyFetchedBankAccountCollectionViaBankDeposit = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaBankDeposit")
			_bankAccountCollectionViaMiscellaneousRevenue = DirectCast(info.GetValue("_bankAccountCollectionViaMiscellaneousRevenue", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue")
			' The bank deposit and bank deposit cash keys differ only by the trailing word Cash.
			' Because matching is exact, the BankDeposit key never returns the Cash entry. Still,
			' a key edited to the wrong one of the pair would load the other list with no error.
			_bankAccountCollectionViaBankDepositCash = DirectCast(info.GetValue("_bankAccountCollectionViaBankDepositCash", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchBankAccountCollectionViaBankDepositCash")
			_alreadyFetchedBankAccountCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaBankDepositCash")
			_bankAccountCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaCustomerPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher")
			_bankAccountCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_bankAccountCollectionViaMiscellaneousPayment", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment")
			' The benefit type list is the only member of its collection type in this constructor.
			' A wrong key here either names a stored object of another type or names nothing, and
			' both end in an exception. Slips in single-member reads like this one therefore show
			' at once instead of passing silently.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation = DirectCast(info.GetValue("_benefitTypeCollectionViaEmployeeBenefitsCalculation", GetType(BenefitTypeCollection)), BenefitTypeCollection)
			_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation")
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation")
			' Eight CashAccountCollection members follow. The same rule applies: the key string
			' alone decides which saved list lands in which field.
			_cashAccountCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			' The cash account keys use several of the same names after Via as the bank account
			' keys above, for example EmployeePaymentVoucher. The two groups never read each
			' other's values, because the part before Via differs and so do the collection types.
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")
			_cashAccountCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")
			_cashAccountCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_cashAccountCollectionViaMiscellaneousPayment", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment")
			' The EmployeeSalaryDetail name appears after Via in the cheque, bank account, cash
			' account, employee, employee salary and payment type groups. Each of those six keys
			' starts differently, so this read returns only the cash account entry.
			_cashAccountCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")
			_cashAccountCollectionViaMiscellaneousRevenue = DirectCast(info.GetValue("_cashAccountCollectionViaMiscellaneousRevenue", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue")
			_cashAccountCollectionViaBankDepositCash = DirectCast(info.GetValue("_cashAccountCollectionViaBankDepositCash", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaBankDepositCash = info.GetBoolean("_alwaysFetchCashAccountCollectionViaBankDepositCash")
			_alreadyFetchedCashAccountCollectionViaBankDepositCash = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaBankDepositCash")
			_cashAccountCollectionViaCustomerReceiptVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaCustomerReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher")
			_cashAccountCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaCustomerPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher")
			' Credit memo purpose is read from one key only. As with the benefit type read, a
			' mistaken key here fails with an exception instead of quietly loading another list.
			_creditMemoPurposeCollectionViaCustomerCreditMemo = DirectCast(info.GetValue("_creditMemoPurposeCollectionViaCustomerCreditMemo", GetType(CreditMemoPurposeCollection)), CreditMemoPurposeCollection)
			_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo")
			_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo")
			' Four CustomerCollection members are read here. They are kept apart only by the name
			' that follows Via in each key.
			_customerCollectionViaCustomerReceiptVoucher = DirectCast(info.GetValue("_customerCollectionViaCustomerReceiptVoucher", GetType(CustomerCollection)), CustomerCollection)
			' The customer receipt voucher and customer payment voucher keys differ only in
			' Receipt and Payment. If just the two list keys were exchanged, each field would get
			' the other's list while its flags were still read from its own keys. A list and its
			' flags would then describe different relations.
			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher")
			_customerCollectionViaCustomerDebitMemo = DirectCast(info.GetValue("_customerCollectionViaCustomerDebitMemo", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerDebitMemo = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerDebitMemo")
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerDebitMemo")
			_customerCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_customerCollectionViaCustomerPaymentVoucher", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher")
			' Its list key and both flag keys contain "CustomerCreditMemo", as does the credit
			' memo purpose key above. The start of each key differs, so none of these reads can
			' return another's value.
			_customerCollectionViaCustomerCreditMemo = DirectCast(info.GetValue("_customerCollectionViaCustomerCreditMemo", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerCreditMemo")
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerCreditMemo")
			_debitMemoPurposeCollectionViaCustomerDebitMemo = DirectCast(info.GetValue("_debitMemoPurposeCollectionViaCustomerDebitMemo", GetType(DebitMemoPurposeCollection)), DebitMemoPurposeCollection)
			_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = info.GetBoolean("_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo")
			_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = info.GetBoolean("_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo")
			' Six EmployeeCollection members follow. A duplicated key would load the same saved
			' list into two fields and leave the other key's value unread, without any exception.
			_employeeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")
			_employeeCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")
			' A list saved empty comes back empty, with its flags as saved. An empty list raises
			' no error here; only a missing key does.
			_employeeCollectionViaEmployeeDeduction = DirectCast(info.GetValue("_employeeCollectionViaEmployeeDeduction", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeDeduction")
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeDeduction")
			_employeeCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")
			_employeeCollectionViaEmployeeBenefitsCalculation = DirectCast(info.GetValue("_employeeCollectionViaEmployeeBenefitsCalculation", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation")
			_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation")
			_employeeCollectionViaEmployeeAddition = DirectCast(info.GetValue("_employeeCollectionViaEmployeeAddition", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeAddition")
			_alreadyFetchedEmployeeCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeAddition")
			' The addition type and deduction type lists read here are the only members of their
			' types. Their flags are Boolean like all the others, so a flag key copied from the
			' wrong line would still pass.
			_employeeAdditionTypeCollectionViaEmployeeAddition = DirectCast(info.GetValue("_employeeAdditionTypeCollectionViaEmployeeAddition", GetType(EmployeeAdditionTypeCollection)), EmployeeAdditionTypeCollection)
			_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition")
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition")
			_employeeDeductionTypeCollectionViaEmployeeDeduction = DirectCast(info.GetValue("_employeeDeductionTypeCollectionViaEmployeeDeduction", GetType(EmployeeDeductionTypeCollection)), EmployeeDeductionTypeCollection)
			_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction")
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction")
			' The two employee purpose lists share one type, so only Payment and Receipt in their
			' keys tell them apart. Swapping those words would move each saved list into the other
			' field without error.
			_employeePurposeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_employeePurposeCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_employeeSalaryCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(EmployeeSalaryCollection)), EmployeeSalaryCollection)
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			' The payee list is the last single-member read before the seven payment type lists.
			' Its key must be present in the stream even when the list was saved as Nothing,
			' because GetValue only succeeds when the key exists.
			_payeeCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_payeeCollectionViaMiscellaneousPayment", GetType(PayeeCollection)), PayeeCollection)
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPayeeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment")
			' Seven PaymentTypeCollection members follow. The type check passes for any of them,
			' so the key is the only safeguard against mixing them up.
			_paymentTypeCollectionViaCustomerReceiptVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaCustomerReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			' The seven payment type keys name seven different sources after Via, most of which
			' also appear in the cash account and bank account groups. A new payment type relation
			' needs three reads placed before the fixup call, with keys used nowhere else in this
			' constructor.
			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher")
			_paymentTypeCollectionViaEmployeeReceiptVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_paymentTypeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			_paymentTypeCollectionViaMiscellaneousRevenue = DirectCast(info.GetValue("_paymentTypeCollectionViaMiscellaneousRevenue", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue")
			_paymentTypeCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_paymentTypeCollectionViaMiscellaneousPayment", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment")
			_paymentTypeCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaCustomerPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher")
			_paymentTypeCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")
			' These flags are read from this relation's own long keys, not from those of the
			' direct purchase relation. The two PurchaseCollection fields can therefore come back
			' with different fetch states, for example True for one and False for the other.
			_purchaseCollectionViaPurchaseCost = DirectCast(info.GetValue("_purchaseCollectionViaPurchaseCost", GetType(PurchaseCollection)), PurchaseCollection)
			_alwaysFetchPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCollectionViaPurchaseCost")
			_alreadyFetchedPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCollectionViaPurchaseCost")
			_purchaseCostTypeCollectionViaPurchaseCost = DirectCast(info.GetValue("_purchaseCostTypeCollectionViaPurchaseCost", GetType(PurchaseCostTypeCollection)), PurchaseCostTypeCollection)
			_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost")
			_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost")
			' The six VendorCollection members read here share their type with _vendor above.
			' Together they make seven fields of one type that depend entirely on correct keys.
			_vendorCollectionViaAssetPurchase = DirectCast(info.GetValue("_vendorCollectionViaAssetPurchase", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchVendorCollectionViaAssetPurchase")
			_alreadyFetchedVendorCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedVendorCollectionViaAssetPurchase")
			' The key "_vendorCollectionViaPurchase" is the start of the PurchaseReturn,
			' PurchaseOrder and PurchaseCost vendor keys below it. Exact matching keeps them
			' apart. If one of those longer keys were trimmed back, it would silently read this
			' list instead.
			_vendorCollectionViaPurchase = DirectCast(info.GetValue("_vendorCollectionViaPurchase", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchase = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchase")
			_alreadyFetchedVendorCollectionViaPurchase = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchase")
			_vendorCollectionViaServicePurchase = DirectCast(info.GetValue("_vendorCollectionViaServicePurchase", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaServicePurchase = info.GetBoolean("_alwaysFetchVendorCollectionViaServicePurchase")
			_alreadyFetchedVendorCollectionViaServicePurchase = info.GetBoolean("_alreadyFetchedVendorCollectionViaServicePurchase")
			_vendorCollectionViaPurchaseReturn = DirectCast(info.GetValue("_vendorCollectionViaPurchaseReturn", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseReturn")
			_alreadyFetchedVendorCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseReturn")
			_vendorCollectionViaPurchaseOrder = DirectCast(info.GetValue("_vendorCollectionViaPurchaseOrder", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseOrder")
			_alreadyFetchedVendorCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseOrder")
			' Once this read is done, all seven VendorCollection fields are assigned. To check a
			' change here, confirm that the seven keys, "_vendor" and the six Via keys, are all
			' different and that each one equals its field name.
			_vendorCollectionViaPurchaseCost = DirectCast(info.GetValue("_vendorCollectionViaPurchaseCost", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseCost")
			_alreadyFetchedVendorCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseCost")
			' Four WarehouseCollection members are read here. These are the last relation reads,
			' and all of them must come before the fixup call that ends the constructor.
			_warehouseCollectionViaPurchase = DirectCast(info.GetValue("_warehouseCollectionViaPurchase", GetType(WarehouseCollection)), WarehouseCollection)
			' Four warehouse relations are restored, against six vendor lists, so the warehouse
			' side has no ServicePurchase or PurchaseCost keys. A read added for one of those
			' would throw until the stream carries its key.
			_alwaysFetchWarehouseCollectionViaPurchase = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchase")
			_alreadyFetchedWarehouseCollectionViaPurchase = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchase")
			_warehouseCollectionViaAssetPurchase = DirectCast(info.GetValue("_warehouseCollectionViaAssetPurchase", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaAssetPurchase = info.GetBoolean("_alwaysFetchWarehouseCollectionViaAssetPurchase")
			_alreadyFetchedWarehouseCollectionViaAssetPurchase = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaAssetPurchase")
			' The warehouse keys for purchase return and purchase order both begin with
			' "_warehouseCollectionViaPurchase", the key read first in this group. Exact matching
			' keeps them apart. A return or order key trimmed back would read the first warehouse
			' list a second time.
			_warehouseCollectionViaPurchaseReturn = DirectCast(info.GetValue("_warehouseCollectionViaPurchaseReturn", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaPurchaseReturn = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchaseReturn")
			_alreadyFetchedWarehouseCollectionViaPurchaseReturn = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchaseReturn")
			_warehouseCollectionViaPurchaseOrder = DirectCast(info.GetValue("_warehouseCollectionViaPurchaseOrder", GetType(WarehouseCollection)), WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaPurchaseOrder = info.GetBoolean("_alwaysFetchWarehouseCollectionViaPurchaseOrder")
			' This is the final read of the constructor. After it, all 91 lists and 182 flags of
			' this class are assigned, which is the state the fixup call below runs in.
			_alreadyFetchedWarehouseCollectionViaPurchaseOrder = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaPurchaseOrder")
			' This call stays last. It runs only after every collection and every fetch flag of
			' this class has been assigned, so whatever it does with the two provider singletons
			' sees the fully restored state. If it moved above any of the reads, it would run
			' while those members still hold their default values of Nothing and False.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
#End Region


	End Class
End Namespace
