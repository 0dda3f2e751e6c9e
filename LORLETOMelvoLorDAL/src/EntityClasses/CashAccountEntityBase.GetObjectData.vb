Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

        ''' <summary>
        ''' Writes this cash account for ISerializable. Each of the 74 related collections gets
        ''' three keys: the collection, its always-fetch flag and its already-fetched flag. The
        ''' single related Account then gets four keys, and the base class adds its own last. That
        ''' makes 74 × 3 + 4 = 226 keys from this method alone. When MarkedForDeletion is True,
        ''' every collection and the Account are written as Nothing, but all flags keep their
        ''' values. EditorBrowsable Never only hides the method from IntelliSense; formatters still
        ''' call it.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Declared as IEntityCollection so one variable can serve all 74 relations, and
            ' AddValue(String, Object) is the overload used. The formatter records the runtime
            ' type of whatever collection is assigned. Every concrete collection class placed here
            ' must itself be serializable, or serialization fails at that point.
            Dim collectionToSerialize As IEntityCollection = Nothing
            ' entityToSerialize is typed IEntity rather than IEntityCollection because the Account
            ' block near the end carries one related entity, not a collection. None of the 74
            ' collection blocks touches it. It still holds Nothing when the Account block begins,
            ' and the many resets of collectionToSerialize never reach it.
            Dim entityToSerialize As IEntity = Nothing
            ' Both variables hold Nothing before the first block runs. So for the first
            ' collection, a record marked for deletion writes Nothing under _bankDepositCash even
            ' though no reset precedes that block, because the If below then leaves the variable
            ' as it is.
            collectionToSerialize = Nothing
            entityToSerialize = Nothing
            ' The same MarkedForDeletion test guards every relation and the Account. As long as
            ' the property does not change during this call, a deleted record never carries some
            ' related items and not others.
            If Not Me.MarkedForDeletion Then
                ' Should info be Nothing, the first AddValue call just below throws
                ' NullReferenceException. The method then stops before any key, flag or base-class
                ' value is written. With a valid info, this first block produces keys 1 to 3 of
                ' the 226, and block n in general produces keys 3n − 2 to 3n.
                collectionToSerialize = Me._bankDepositCash
            End If
            ' The key is added even when the collection is held back, with Nothing as its value.
            ' This keeps the set of names the same for deleted and live records. A reader asking
            ' for "_bankDepositCash" then gets Nothing instead of a SerializationException for a
            ' missing name.
            info.AddValue("_bankDepositCash", (collectionToSerialize))
            ' Both fetch flags are written whatever the deletion state. For a record marked for
            ' deletion, this flag can be True while the collection value written above is Nothing.
            ' The flag alone therefore does not show whether the collection is in the stream.
            info.AddValue("_alwaysFetchBankDepositCash", Me._alwaysFetchBankDepositCash)
            ' Every flag key comes from its collection key by one rule: drop the leading
            ' underscore, capitalise the first letter, then prefix _alwaysFetch or
            ' _alreadyFetched. Here _bankDepositCash gives BankDepositCash, then
            ' _alwaysFetchBankDepositCash and _alreadyFetchedBankDepositCash, each also the name
            ' of the field it reads. A new block should follow the same rule so that its three
            ' names differ from those of every other block.
            info.AddValue("_alreadyFetchedBankDepositCash", Me._alreadyFetchedBankDepositCash)
            ' The reset before every block stops one relation's collection from being written
            ' under the next relation's key. Whenever the If below does not assign, the variable
            ' would otherwise still hold the previous collection. Keep a reset in front of each
            ' block when adding, removing or reordering blocks.
            collectionToSerialize = Nothing
            ' MarkedForDeletion is read afresh in every block rather than once at the top. With 74
            ' collection blocks plus the Account block, one call reads it 75 times. Each block's
            ' outcome depends only on the value seen at its own read.
            If Not Me.MarkedForDeletion Then
                ' A collection field that was never created is also Nothing. AddValue accepts
                ' Nothing, so on reading, a collection that was never created looks the same as
                ' one held back because the record is marked for deletion.
                collectionToSerialize = Me._customerAssetSale
            End If
            ' Values are matched by name, not by the order of AddValue calls. Moving a block up or
            ' down changes nothing for a reader, but dropping a block removes its three names from
            ' the stream.
            info.AddValue("_customerAssetSale", (collectionToSerialize))
            ' This second block fills keys 4 to 6. Its flag pair comes from fields of its own,
            ' independent of the _bankDepositCash pair, so one relation's fetch state tells
            ' nothing about another's.
            info.AddValue("_alwaysFetchCustomerAssetSale", Me._alwaysFetchCustomerAssetSale)
            info.AddValue("_alreadyFetchedCustomerAssetSale", Me._alreadyFetchedCustomerAssetSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' The assignment, collection key and two flag keys repeat in this same order for
                ' each of the 14 direct relations that open the method, from _bankDepositCash down
                ' to _withdrawal. Together those 14 blocks supply keys 1 to 42.
                collectionToSerialize = Me._customerPaymentVoucher
            End If
            ' The parentheses around collectionToSerialize only group the expression. AddValue
            ' takes its value ByVal, so the call behaves exactly as it would without them, here
            ' and in every other block.
            info.AddValue("_customerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerPaymentVoucher", Me._alwaysFetchCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCustomerPaymentVoucher", Me._alreadyFetchedCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _customerReceiptVoucher is the fourth block, keys 10 to 12. Its name returns as
                ' a Via suffix in five later groups: Bank, BankAccount, Currency, Customer and
                ' PaymentType. Those blocks read separate fields, so this block and they can be
                ' edited apart, provided every name stays unique.
                collectionToSerialize = Me._customerReceiptVoucher
            End If
            info.AddValue("_customerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerReceiptVoucher", Me._alwaysFetchCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCustomerReceiptVoucher", Me._alreadyFetchedCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _customerSale is the fifth block, keys 13 to 15. Its name recurs as a suffix in
                ' exactly three later groups, Customer, Employee and Warehouse. Removing this
                ' block would not remove those three blocks or their nine keys.
                collectionToSerialize = Me._customerSale
            End If
            info.AddValue("_customerSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerSale", Me._alwaysFetchCustomerSale)
            info.AddValue("_alreadyFetchedCustomerSale", Me._alreadyFetchedCustomerSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _customerServiceSale, the sixth block with keys 16 to 18, is named as a suffix
                ' only twice later, in the Customer and Employee groups. It shares the lowest such
                ' count, two, with _bankDepositCash, whose suffix appears only in BankAccount and
                ' Currency.
                collectionToSerialize = Me._customerServiceSale
            End If
            info.AddValue("_customerServiceSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerServiceSale", Me._alwaysFetchCustomerServiceSale)
            info.AddValue("_alreadyFetchedCustomerServiceSale", Me._alreadyFetchedCustomerServiceSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _employeePaymentVoucher, keys 19 to 21, is named as a suffix in six later
                ' groups: AccountCheque, BankAccount, Currency, Employee, EmployeePurpose and
                ' PaymentType. Six is the highest count, shared with _employeeReceiptVoucher and
                ' _employeeSalaryDetail. The 14 direct relations are named 60 times as suffixes in
                ' all, one for each Via block.
                collectionToSerialize = Me._employeePaymentVoucher
            End If
            info.AddValue("_employeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeReceiptVoucher
            End If
            info.AddValue("_employeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _employeeSalaryDetail is block nine, keys 25 to 27. It is also the only suffix
                ' used by the single EmployeeSalary block further down, and one of the six
                ' AccountCheque suffixes.
                collectionToSerialize = Me._employeeSalaryDetail
            End If
            info.AddValue("_employeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _miscellaneousPayment, block ten, fills keys 28 to 30. The Payee group later
                ' uses just two suffixes: this relation and Withdrawal.
                collectionToSerialize = Me._miscellaneousPayment
            End If
            info.AddValue("_miscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchMiscellaneousPayment", Me._alwaysFetchMiscellaneousPayment)
            info.AddValue("_alreadyFetchedMiscellaneousPayment", Me._alreadyFetchedMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _miscellaneousRevenue, block eleven with keys 31 to 33, recurs as a suffix in
                ' four groups: Bank, BankAccount, Currency and PaymentType. It never appears in
                ' the AccountCheque group.
                collectionToSerialize = Me._miscellaneousRevenue
            End If
            info.AddValue("_miscellaneousRevenue", (collectionToSerialize))
            info.AddValue("_alwaysFetchMiscellaneousRevenue", Me._alwaysFetchMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedMiscellaneousRevenue", Me._alreadyFetchedMiscellaneousRevenue)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _vendorPaymentVoucher is block twelve, keys 34 to 36. It is the only suffix
                ' found in both the AccountCheque and Bank groups, and it also appears in
                ' BankAccount, PaymentType and Vendor.
                collectionToSerialize = Me._vendorPaymentVoucher
            End If
            info.AddValue("_vendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchVendorPaymentVoucher", Me._alwaysFetchVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedVendorPaymentVoucher", Me._alreadyFetchedVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' An empty collection is still an object, so it is written and later read back as
                ' an empty collection. It stays distinct from a field that is Nothing, even though
                ' both carry no items. This block is the thirteenth, keys 37 to 39.
                collectionToSerialize = Me._vendorReceiptVoucher
            End If
            info.AddValue("_vendorReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchVendorReceiptVoucher", Me._alwaysFetchVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedVendorReceiptVoucher", Me._alreadyFetchedVendorReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _withdrawal closes the direct relations as block fourteen, keys 40 to 42. Its
                ' name recurs as a suffix in AccountCheque, BankAccount, Payee and PaymentType.
                collectionToSerialize = Me._withdrawal
            End If
            info.AddValue("_withdrawal", (collectionToSerialize))
            info.AddValue("_alwaysFetchWithdrawal", Me._alwaysFetchWithdrawal)
            ' This flag is key 42, so 14 × 3 = 42 keys exist at this point. The 60 Via blocks that
            ' follow add 180 more, which brings the collection keys to 222 before the Account
            ' block.
            info.AddValue("_alreadyFetchedWithdrawal", Me._alreadyFetchedWithdrawal)
            ' The collections from here to the Account block are reached through one of the
            ' relations above. The same object can therefore appear in several of them, and in the
            ' direct collections too. The standard .NET formatters write each object once per
            ' stream and restore shared references on reading, so those duplicates do not multiply
            ' in the output.
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Six AccountCheque collections follow, one for each relation they are reached
                ' through. Each has its own pair of flags written from its own fields, so the six
                ' pairs can differ.
                collectionToSerialize = Me._accountChequeCollectionViaWithdrawal
            End If
            ' Each key is the field name written as a string literal, and values are found again
            ' by that string. Renaming a field while keeping the literal still writes the old key.
            ' Changing a literal stops lookups by the old name from finding values in streams
            ' written earlier.
            info.AddValue("_accountChequeCollectionViaWithdrawal", (collectionToSerialize))
            ' The six AccountCheque blocks use keys 43 to 60. Their suffixes are Withdrawal,
            ' CustomerPaymentVoucher, EmployeePaymentVoucher, MiscellaneousPayment,
            ' VendorPaymentVoucher and EmployeeSalaryDetail. No receipt or revenue relation is
            ' among them.
            info.AddValue("_alwaysFetchAccountChequeCollectionViaWithdrawal", Me._alwaysFetchAccountChequeCollectionViaWithdrawal)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaWithdrawal", Me._alreadyFetchedAccountChequeCollectionViaWithdrawal)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._accountChequeCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_accountChequeCollectionViaCustomerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._accountChequeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._accountChequeCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_accountChequeCollectionViaMiscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment", Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment", Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._accountChequeCollectionViaVendorPaymentVoucher
            End If
            info.AddValue("_accountChequeCollectionViaVendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _accountChequeCollectionViaEmployeeSalaryDetail closes the group at keys 58 to
                ' 60. The group's order differs from that of the direct blocks: Withdrawal comes
                ' first here though it came last above. Locate a block by its name, not by its
                ' position.
                collectionToSerialize = Me._accountChequeCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Five Bank collections follow. A new Bank relation needs all three keys and the
                ' same deletion test as these.
                collectionToSerialize = Me._bankCollectionViaMiscellaneousRevenue
            End If
            ' The five Bank blocks take keys 61 to 75. Their suffixes run MiscellaneousRevenue,
            ' CustomerReceiptVoucher, VendorReceiptVoucher, VendorPaymentVoucher and
            ' EmployeeReceiptVoucher, in no sorted order. Four of the five are receipt or revenue
            ' relations.
            info.AddValue("_bankCollectionViaMiscellaneousRevenue", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedBankCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaCustomerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankCollectionViaVendorReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaVendorReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankCollectionViaVendorReceiptVoucher", Me._alwaysFetchBankCollectionViaVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaVendorReceiptVoucher", Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankCollectionViaVendorPaymentVoucher
            End If
            info.AddValue("_bankCollectionViaVendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Eleven BankAccount collections follow, the largest group in this method. Each
                ' still costs exactly three keys, so this group alone adds 33 of the 226.
                collectionToSerialize = Me._bankAccountCollectionViaEmployeeSalaryDetail
            End If
            ' The BankAccount group spans keys 76 to 108, blocks 26 to 36. Its suffixes cover
            ' every direct relation except the three sale relations, CustomerSale,
            ' CustomerServiceSale and CustomerAssetSale: 14 − 3 = 11 blocks.
            info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaBankDepositCash
            End If
            info.AddValue("_bankAccountCollectionViaBankDepositCash", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaBankDepositCash", Me._alwaysFetchBankAccountCollectionViaBankDepositCash)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaBankDepositCash", Me._alreadyFetchedBankAccountCollectionViaBankDepositCash)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_bankAccountCollectionViaMiscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_bankAccountCollectionViaMiscellaneousRevenue", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaVendorReceiptVoucher
            End If
            info.AddValue("_bankAccountCollectionViaVendorReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_bankAccountCollectionViaCustomerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _bankAccountCollectionViaWithdrawal is block 34, so by 3n − 2 to 3n it holds
                ' keys 100 to 102. Only two more BankAccount blocks follow.
                collectionToSerialize = Me._bankAccountCollectionViaWithdrawal
            End If
            info.AddValue("_bankAccountCollectionViaWithdrawal", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaWithdrawal", Me._alwaysFetchBankAccountCollectionViaWithdrawal)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaWithdrawal", Me._alreadyFetchedBankAccountCollectionViaWithdrawal)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._bankAccountCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_bankAccountCollectionViaCustomerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' The last BankAccount block ends at key 108. With 36 of the 74 collection blocks
                ' done, 38 remain before the Account block.
                collectionToSerialize = Me._bankAccountCollectionViaVendorPaymentVoucher
            End If
            info.AddValue("_bankAccountCollectionViaVendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Eight Currency collections follow, 24 keys in all. Their flag pairs are
                ' independent of one another.
                collectionToSerialize = Me._currencyCollectionViaEmployeeReceiptVoucher
            End If
            ' The Currency group fills keys 109 to 132. Its eight suffixes are the direct
            ' relations minus six: the three sale relations, Withdrawal and both vendor vouchers,
            ' 14 − 6 = 8.
            info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_currencyCollectionViaCustomerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_currencyCollectionViaMiscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment", Me._alwaysFetchCurrencyCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _currencyCollectionViaBankDepositCash is block 40, keys 118 to 120. It is one of
                ' only two blocks whose suffix is BankDepositCash; the other sits in the
                ' BankAccount group.
                collectionToSerialize = Me._currencyCollectionViaBankDepositCash
            End If
            info.AddValue("_currencyCollectionViaBankDepositCash", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaBankDepositCash", Me._alwaysFetchCurrencyCollectionViaBankDepositCash)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaBankDepositCash", Me._alreadyFetchedCurrencyCollectionViaBankDepositCash)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_currencyCollectionViaMiscellaneousRevenue", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue", Me._alwaysFetchCurrencyCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._currencyCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_currencyCollectionViaCustomerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Five Customer collections follow. Like every group here, they are withheld
                ' together when the record is marked for deletion.
                collectionToSerialize = Me._customerCollectionViaCustomerPaymentVoucher
            End If
            ' The Customer group fills keys 133 to 147. Its five suffixes are exactly the five
            ' direct relations whose names begin with Customer, though in a different order from
            ' the direct blocks.
            info.AddValue("_customerCollectionViaCustomerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._customerCollectionViaCustomerAssetSale
            End If
            info.AddValue("_customerCollectionViaCustomerAssetSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerAssetSale", Me._alwaysFetchCustomerCollectionViaCustomerAssetSale)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerAssetSale", Me._alreadyFetchedCustomerCollectionViaCustomerAssetSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._customerCollectionViaCustomerSale
            End If
            info.AddValue("_customerCollectionViaCustomerSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerSale", Me._alwaysFetchCustomerCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerSale", Me._alreadyFetchedCustomerCollectionViaCustomerSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._customerCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_customerCollectionViaCustomerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._customerCollectionViaCustomerServiceSale
            End If
            info.AddValue("_customerCollectionViaCustomerServiceSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerServiceSale", Me._alwaysFetchCustomerCollectionViaCustomerServiceSale)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerServiceSale", Me._alreadyFetchedCustomerCollectionViaCustomerServiceSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Six Employee collections follow. Two reach Employee through voucher relations
                ' and one through the salary detail relation; the remaining three go through the
                ' customer sale relations.
                collectionToSerialize = Me._employeeCollectionViaEmployeeSalaryDetail
            End If
            ' The Employee group spans keys 148 to 165. Of the Customer group's five suffixes,
            ' only the three sale relations recur here; the two customer vouchers do not.
            info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeCollectionViaCustomerSale
            End If
            info.AddValue("_employeeCollectionViaCustomerSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerSale", Me._alwaysFetchEmployeeCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerSale", Me._alreadyFetchedEmployeeCollectionViaCustomerSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeCollectionViaCustomerServiceSale
            End If
            info.AddValue("_employeeCollectionViaCustomerServiceSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerServiceSale", Me._alwaysFetchEmployeeCollectionViaCustomerServiceSale)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerServiceSale", Me._alreadyFetchedEmployeeCollectionViaCustomerServiceSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeeCollectionViaCustomerAssetSale
            End If
            info.AddValue("_employeeCollectionViaCustomerAssetSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerAssetSale", Me._alwaysFetchEmployeeCollectionViaCustomerAssetSale)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale", Me._alreadyFetchedEmployeeCollectionViaCustomerAssetSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Two EmployeePurpose collections follow, one per employee voucher relation, each
                ' with three keys.
                collectionToSerialize = Me._employeePurposeCollectionViaEmployeePaymentVoucher
            End If
            ' The EmployeePurpose pair fills keys 166 to 171. Its suffixes match two of the three
            ' employee-named direct relations; EmployeeSalaryDetail is left out here.
            info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' A single EmployeeSalary collection follows, reached through the employee salary
                ' detail relation.
                collectionToSerialize = Me._employeeSalaryCollectionViaEmployeeSalaryDetail
            End If
            ' This single block is block 58, keys 172 to 174, and it is the only group made of one
            ' collection.
            info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Two Payee collections follow, through the miscellaneous payment and withdrawal
                ' relations.
                collectionToSerialize = Me._payeeCollectionViaMiscellaneousPayment
            End If
            ' The Payee blocks take keys 175 to 180. Withdrawal and MiscellaneousPayment are also
            ' both AccountCheque suffixes, so these two blocks share their suffixes with that
            ' group.
            info.AddValue("_payeeCollectionViaMiscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchPayeeCollectionViaMiscellaneousPayment", Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._payeeCollectionViaWithdrawal
            End If
            info.AddValue("_payeeCollectionViaWithdrawal", (collectionToSerialize))
            info.AddValue("_alwaysFetchPayeeCollectionViaWithdrawal", Me._alwaysFetchPayeeCollectionViaWithdrawal)
            info.AddValue("_alreadyFetchedPayeeCollectionViaWithdrawal", Me._alreadyFetchedPayeeCollectionViaWithdrawal)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Ten PaymentType collections follow, 30 keys in all, which makes this the second
                ' largest group.
                collectionToSerialize = Me._paymentTypeCollectionViaCustomerReceiptVoucher
            End If
            ' The PaymentType group spans keys 181 to 210. Its suffixes cover every direct
            ' relation except BankDepositCash and the three sale relations: 14 − 4 = 10 blocks.
            info.AddValue("_paymentTypeCollectionViaCustomerReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaWithdrawal
            End If
            info.AddValue("_paymentTypeCollectionViaWithdrawal", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaWithdrawal", Me._alwaysFetchPaymentTypeCollectionViaWithdrawal)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaWithdrawal", Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaCustomerPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaVendorReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaVendorReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' _paymentTypeCollectionViaEmployeeSalaryDetail is block 65, keys 193 to 195. It
                ' is one of six blocks whose suffix is EmployeeSalaryDetail.
                collectionToSerialize = Me._paymentTypeCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_paymentTypeCollectionViaMiscellaneousRevenue", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_paymentTypeCollectionViaMiscellaneousPayment", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._paymentTypeCollectionViaVendorPaymentVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaVendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' This is the last PaymentType block, block 70, keys 208 to 210. After it, four
                ' collection blocks remain, worth 12 keys.
                collectionToSerialize = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Two Vendor collections follow, through the vendor payment and vendor receipt
                ' relations.
                collectionToSerialize = Me._vendorCollectionViaVendorPaymentVoucher
            End If
            ' The Vendor pair fills keys 211 to 216. Its suffixes are the two direct vendor
            ' voucher relations and nothing else.
            info.AddValue("_vendorCollectionViaVendorPaymentVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchVendorCollectionViaVendorPaymentVoucher", Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher", Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._vendorCollectionViaVendorReceiptVoucher
            End If
            info.AddValue("_vendorCollectionViaVendorReceiptVoucher", (collectionToSerialize))
            info.AddValue("_alwaysFetchVendorCollectionViaVendorReceiptVoucher", Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher", Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Two Warehouse collections follow, the last of the 74. After them only the
                ' Account block and the base class remain.
                collectionToSerialize = Me._warehouseCollectionViaCustomerSale
            End If
            ' The Warehouse pair takes keys 217 to 222. Its suffixes are CustomerSale and
            ' CustomerAssetSale. CustomerServiceSale, the third sale relation, has no Warehouse
            ' block.
            info.AddValue("_warehouseCollectionViaCustomerSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerSale", Me._alwaysFetchWarehouseCollectionViaCustomerSale)
            info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerSale", Me._alreadyFetchedWarehouseCollectionViaCustomerSale)
            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._warehouseCollectionViaCustomerAssetSale
            End If
            info.AddValue("_warehouseCollectionViaCustomerAssetSale", (collectionToSerialize))
            info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerAssetSale", Me._alwaysFetchWarehouseCollectionViaCustomerAssetSale)
            ' This flag is key 222 = 74 × 3, the last collection key. The next four keys belong to
            ' the Account block.
            info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale", Me._alreadyFetchedWarehouseCollectionViaCustomerAssetSale)
            ' Account is the only single related entity written here, and it uses a separate
            ' IEntity variable. Its block has four keys instead of three:
            ' _accountReturnsNewIfNotFound is written next to the two fetch flags. Like them, it
            ' survives when the entity itself is withheld for a deleted record.
            entityToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                ' Only here is a related object read through entityToSerialize. A live record
                ' writes whatever _account currently holds under the key below. A record marked
                ' for deletion keeps the variable at Nothing.
                entityToSerialize = Me._account
            End If
            ' As with the collections, the key is always present. Its value is Nothing both for a
            ' record marked for deletion and when _account was never set.
            info.AddValue("_account", (entityToSerialize))
            ' This value is key 224. Across the method, 75 related values (74 collections and the
            ' Account), 150 fetch flags (75 pairs) and this one value add up to 75 + 150 + 1 = 226
            ' keys.
            info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
            ' The Account's flag pair follows the collection rule: _account becomes Account, which
            ' gives _alwaysFetchAccount at key 225 and _alreadyFetchedAccount at key 226.
            info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
            ' This is key 226, the last one this class writes itself. The method never reads
            ' context; it only passes context on unchanged to the base class together with info.
            info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)
            ' The base class adds its values to the same SerializationInfo after the 226 written
            ' above. SerializationInfo.AddValue throws SerializationException when a name is added
            ' a second time. So no key in this method may repeat another key here or any name the
            ' base class writes.
            MyBase.GetObjectData(info, context)
        End Sub
	End Class
End Namespace
