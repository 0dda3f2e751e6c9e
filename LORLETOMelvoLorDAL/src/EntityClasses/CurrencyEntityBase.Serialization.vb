Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class CurrencyEntityBase
        Inherits CommonEntityBase


        ''' <summary> Adds the fields/properties of this object and its sub-graph to the serialization info.</summary>
        ''' <param name="info">the SerializationInfo</param>
        ''' <param name="context">the SerializationContext</param>
        ''' <remarks>used by the .NET Framework serialization infrastructure</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Writes the whole state of this record for the .NET serialization infrastructure. For
            ' each related list it writes three entries: the list under its field name, then its
            ' two fetch flags. With 91 lists that is 91 × 3 = 273 entries before the base class
            ' adds its own. Each key string is the name the reading side looks up, so the two
            ' sides must stay identical. Renaming a field without renaming its key, or the
            ' reverse, leaves that value unread or makes the lookup fail. The attribute only hides
            ' this member from the editor. The formatter calls it, not application code.
            Dim toBeSerialized As IEntity = Nothing

            ' One IEntityCollection slot is reused for every list, so each list field assigned to
            ' it must be an IEntityCollection. Its value only matters between its assignment and
            ' the AddValue that reads it in the same block.
            Dim toBeSerializedCollection As IEntityCollection = Nothing

            ' The slot is cleared before every block so that a list skipped by the deletion check
            ' is stored as Nothing. Without the reset, a skipped block would store the previous
            ' block's list under its own key. The reset is only redundant while every block tests
            ' the same condition.
            toBeSerializedCollection = Nothing
            ' When the record is marked for deletion, every list in this method is written as
            ' Nothing, so the rebuilt copy carries none of its related documents. Only the list
            ' values depend on this check. The two fetch flags after each list are written whether
            ' or not the record is marked.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._assetPurchase
            End If
            ' AddValue still records the key when the value is Nothing. The reading side then
            ' finds the name and gets Nothing back, whether the record was marked for deletion or
            ' the list field itself was never created. SerializationInfo throws a
            ' SerializationException if a name is added twice, so every key in this method must be
            ' unique.
            info.AddValue("_assetPurchase", toBeSerializedCollection)
            ' The two flags are copied as they stand, with no dependence on the deletion mark or
            ' on whether the list was written. If the list was stored as Nothing, its flags are
            ' still restored as they were at save time.
            info.AddValue("_alwaysFetchAssetPurchase", Me._alwaysFetchAssetPurchase)
            ' Written right after its list and under a name built from the same field name. Keep
            ' the three names of a block in step when a relation is renamed.
            info.AddValue("_alreadyFetchedAssetPurchase", Me._alreadyFetchedAssetPurchase)

            ' Each block from here on repeats the same three steps for one list: clear the slot,
            ' take the list unless the record is marked for deletion, then write it and its two
            ' flags. The blocks do not depend on each other. Adding a list means adding all three
            ' keys here and the same three names on the reading side.
            toBeSerializedCollection = Nothing
            ' MarkedForDeletion is read again in each of the 91 blocks rather than once at the
            ' top. This read alone decides whether _bankDeposit goes into the slot, and no result
            ' is carried over from the block before.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._bankDeposit
            End If
            ' This is block 2 of 91, so these three entries are the 4th, 5th and 6th added to
            ' info. In general block n adds entries 3n − 2 to 3n. For n = 2 that gives 4 to 6,
            ' right after entries 1 to 3 from _assetPurchase.
            info.AddValue("_bankDeposit", toBeSerializedCollection)
            ' Each flag key is the list key with "_alwaysFetch" or "_alreadyFetched" put in front
            ' and the list name's first letter raised. So "_bankDeposit" gives
            ' "_alwaysFetchBankDeposit" here and "_alreadyFetchedBankDeposit" just below. A new
            ' block that keeps this pattern lets all three of its keys be derived from the field
            ' name.
            info.AddValue("_alwaysFetchBankDeposit", Me._alwaysFetchBankDeposit)
            info.AddValue("_alreadyFetchedBankDeposit", Me._alreadyFetchedBankDeposit)

            toBeSerializedCollection = Nothing
            ' When the record is not marked, _bankDepositCash is taken as it stands. A list that
            ' exists but holds no entities is therefore stored as an empty collection, which is a
            ' different value from the Nothing stored for a marked record.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._bankDepositCash
            End If
            ' Block 3: "_bankDepositCash" is entry 7 and its flags are entries 8 and 9. The same
            ' name appears inside "_bankAccountCollectionViaBankDepositCash" and
            ' "_cashAccountCollectionViaBankDepositCash" further down. Those are whole separate
            ' keys, so renaming this one leaves them unchanged.
            info.AddValue("_bankDepositCash", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankDepositCash", Me._alwaysFetchBankDepositCash)
            info.AddValue("_alreadyFetchedBankDepositCash", Me._alreadyFetchedBankDepositCash)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Keys are compared as whole strings. The two longer keys that contain this name,
                ' "_creditMemoPurposeCollectionViaCustomerCreditMemo" and
                ' "_customerCollectionViaCustomerCreditMemo", therefore never clash with
                ' "_customerCreditMemo" in AddValue, and each of the three names its own list.
                toBeSerializedCollection = Me._customerCreditMemo
            End If
            ' Block 4 of 91, entries 10 to 12.
            info.AddValue("_customerCreditMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerCreditMemo", Me._alwaysFetchCustomerCreditMemo)
            info.AddValue("_alreadyFetchedCustomerCreditMemo", Me._alreadyFetchedCustomerCreditMemo)

            toBeSerializedCollection = Nothing
            ' Worked case: with MarkedForDeletion True, the test is False and the slot keeps the
            ' Nothing set just above, so "_customerDebitMemo" is stored as Nothing. With
            ' MarkedForDeletion False, the slot takes _customerDebitMemo, which may itself hold
            ' Nothing or a list.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._customerDebitMemo
            End If
            ' For a value that is not Nothing, SerializationInfo keeps the value's runtime type
            ' with it. The reading side therefore gets back the concrete collection class that was
            ' stored under "_customerDebitMemo", not merely something typed as IEntityCollection.
            info.AddValue("_customerDebitMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerDebitMemo", Me._alwaysFetchCustomerDebitMemo)
            info.AddValue("_alreadyFetchedCustomerDebitMemo", Me._alreadyFetchedCustomerDebitMemo)

            toBeSerializedCollection = Nothing
            ' Block 6 of 91, entries 16 to 18. "CustomerPaymentVoucher" also ends five indirect
            ' keys below: the account cheque, bank account, cash account, customer and payment
            ' type lists. Each of those is written in its own block under its own deletion test.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._customerPaymentVoucher
            End If
            info.AddValue("_customerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerPaymentVoucher", Me._alwaysFetchCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCustomerPaymentVoucher", Me._alreadyFetchedCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            ' The field itself is never tested for Nothing before it is copied. A Nothing
            ' _customerReceiptVoucher passes straight through to AddValue, which accepts Nothing
            ' as a value.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._customerReceiptVoucher
            End If
            ' Block 7, entries 19 to 21. Five indirect keys below end in
            ' "ViaCustomerReceiptVoucher": the bank, bank account, cash account, customer and
            ' payment type lists, each written separately.
            info.AddValue("_customerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerReceiptVoucher", Me._alwaysFetchCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCustomerReceiptVoucher", Me._alreadyFetchedCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            ' The six employee document lists follow one after another from here. Each block
            ' shares nothing with its neighbours except the slot. A block can be moved or removed
            ' on its own, provided its three keys move with it and the reading side is changed to
            ' match.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._employeeAddition
            End If
            ' Block 8, entries 22 to 24.
            info.AddValue("_employeeAddition", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeAddition", Me._alwaysFetchEmployeeAddition)
            info.AddValue("_alreadyFetchedEmployeeAddition", Me._alreadyFetchedEmployeeAddition)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._employeeBenefitsCalculation
            End If
            ' The key is the field's name exactly as written, leading underscore and letter case
            ' included. "_employeeBenefitsCalculation" must therefore match, character for
            ' character, the name passed to the lookup when the object is rebuilt.
            info.AddValue("_employeeBenefitsCalculation", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeBenefitsCalculation", Me._alwaysFetchEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedEmployeeBenefitsCalculation", Me._alreadyFetchedEmployeeBenefitsCalculation)

            toBeSerializedCollection = Nothing
            ' Only this record's own mark is tested. Entities inside _employeeDeduction are stored
            ' as they are, including any that are themselves marked for deletion. Nothing in this
            ' method filters the contents of a list.
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._employeeDeduction
            End If
            ' Block 10, entries 28 to 30.
            info.AddValue("_employeeDeduction", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeDeduction", Me._alwaysFetchEmployeeDeduction)
            info.AddValue("_alreadyFetchedEmployeeDeduction", Me._alreadyFetchedEmployeeDeduction)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._employeePaymentVoucher
            End If
            ' Block 11, entries 31 to 33. Six indirect lists below end in
            ' "ViaEmployeePaymentVoucher". They are separate fields, stored in separate blocks,
            ' each with its own pair of flags.
            info.AddValue("_employeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._employeeReceiptVoucher
            End If
            ' Block 12, entries 34 to 36, with another six indirect keys ending in
            ' "ViaEmployeeReceiptVoucher". A text search for "ReceiptVoucher" alone also finds the
            ' customer and plain receipt voucher keys, so match whole names when renaming.
            info.AddValue("_employeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' The name of block 13's list also ends six indirect keys, from
                ' "_accountChequeCollectionViaEmployeeSalaryDetail" through
                ' "_paymentTypeCollectionViaEmployeeSalaryDetail". Each of those is written in its
                ' own block.
                toBeSerializedCollection = Me._employeeSalaryDetail
            End If
            ' Block 13, entries 37 to 39.
            info.AddValue("_employeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' No indirect key is built on _journal's name. Renaming this relation therefore
                ' touches only the three keys of this block and their counterparts on the reading
                ' side.
                toBeSerializedCollection = Me._journal
            End If
            ' Block 14, entries 40 to 42.
            info.AddValue("_journal", toBeSerializedCollection)
            info.AddValue("_alwaysFetchJournal", Me._alwaysFetchJournal)
            info.AddValue("_alreadyFetchedJournal", Me._alreadyFetchedJournal)

            ' Like every other list here, this one is stored with its whole contents, so each
            ' entity in it is serialized along with this record. Larger lists make the stream
            ' larger in proportion.
            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 15. Five indirect lists below end in "ViaMiscellaneousPayment": the
                ' account cheque, bank account, cash account, payee and payment type lists.
                toBeSerializedCollection = Me._miscellaneousPayment
            End If
            ' Entries 43 to 45.
            info.AddValue("_miscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchMiscellaneousPayment", Me._alwaysFetchMiscellaneousPayment)
            info.AddValue("_alreadyFetchedMiscellaneousPayment", Me._alreadyFetchedMiscellaneousPayment)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 16. Four indirect keys end in "ViaMiscellaneousRevenue": the bank, bank
                ' account, cash account and payment type lists. That is one fewer than for
                ' miscellaneous payments, as there is no payee key built on revenue.
                toBeSerializedCollection = Me._miscellaneousRevenue
            End If
            ' Entries 46 to 48.
            info.AddValue("_miscellaneousRevenue", toBeSerializedCollection)
            info.AddValue("_alwaysFetchMiscellaneousRevenue", Me._alwaysFetchMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedMiscellaneousRevenue", Me._alreadyFetchedMiscellaneousRevenue)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Only two indirect keys end in exactly "ViaPaymentVoucher", the account and bank
                ' lists. The longer "ViaCustomerPaymentVoucher" and "ViaEmployeePaymentVoucher"
                ' keys belong to other lists, even though a text search for the shorter ending
                ' matches all three.
                toBeSerializedCollection = Me._paymentVoucher
            End If
            ' Block 17, entries 49 to 51.
            info.AddValue("_paymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentVoucher", Me._alwaysFetchPaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentVoucher", Me._alreadyFetchedPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' "_purchase" is the start of "_purchaseCost", "_purchaseOrder" and
                ' "_purchaseReturn", but because keys are compared whole, the four are distinct
                ' entries. The indirect keys ending in exactly "ViaPurchase" are the vendor and
                ' warehouse lists.
                toBeSerializedCollection = Me._purchase
            End If
            ' Block 18, entries 52 to 54.
            info.AddValue("_purchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchase", Me._alwaysFetchPurchase)
            info.AddValue("_alreadyFetchedPurchase", Me._alreadyFetchedPurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Three indirect keys end in "ViaPurchaseCost": the purchase, purchase cost type
                ' and vendor lists.
                toBeSerializedCollection = Me._purchaseCost
            End If
            ' Block 19, entries 55 to 57.
            info.AddValue("_purchaseCost", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchaseCost", Me._alwaysFetchPurchaseCost)
            info.AddValue("_alreadyFetchedPurchaseCost", Me._alreadyFetchedPurchaseCost)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 20. The vendor and warehouse lists are the two indirect keys ending in
                ' "ViaPurchaseOrder".
                toBeSerializedCollection = Me._purchaseOrder
            End If
            ' Entries 58 to 60.
            info.AddValue("_purchaseOrder", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchaseOrder", Me._alwaysFetchPurchaseOrder)
            info.AddValue("_alreadyFetchedPurchaseOrder", Me._alreadyFetchedPurchaseOrder)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 21. Its name is used by the vendor and warehouse keys ending in
                ' "ViaPurchaseReturn", in the same way as for purchase orders.
                toBeSerializedCollection = Me._purchaseReturn
            End If
            ' Entries 61 to 63.
            info.AddValue("_purchaseReturn", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchaseReturn", Me._alwaysFetchPurchaseReturn)
            info.AddValue("_alreadyFetchedPurchaseReturn", Me._alreadyFetchedPurchaseReturn)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 22. The account and bank lists are the indirect keys ending in exactly
                ' "ViaReceiptVoucher". They are distinct from the customer and employee receipt
                ' voucher keys.
                toBeSerializedCollection = Me._receiptVoucher
            End If
            ' Entries 64 to 66.
            info.AddValue("_receiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchReceiptVoucher", Me._alwaysFetchReceiptVoucher)
            info.AddValue("_alreadyFetchedReceiptVoucher", Me._alreadyFetchedReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 23. Its only indirect counterpart is
                ' "_vendorCollectionViaServicePurchase". No warehouse key is built on service
                ' purchases, unlike purchases, asset purchases, purchase returns and purchase
                ' orders.
                toBeSerializedCollection = Me._servicePurchase
            End If
            ' Entries 67 to 69.
            info.AddValue("_servicePurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchServicePurchase", Me._alwaysFetchServicePurchase)
            info.AddValue("_alreadyFetchedServicePurchase", Me._alreadyFetchedServicePurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' "_accountCollectionViaVendor", written further down, is the one indirect key
                ' built on this list's name.
                toBeSerializedCollection = Me._vendor
            End If
            ' Despite the singular field name, _vendor passes through the same IEntityCollection
            ' slot as every other list here. It follows the same rule: Nothing when the record is
            ' marked for deletion, and both flags always written.
            info.AddValue("_vendor", toBeSerializedCollection)
            ' Block 24 is the last direct list. "_vendor" was entry 70 and its flags are entries
            ' 71 and 72, so 24 × 3 = 72 entries are in info once this block ends.
            info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
            info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

            ' From here on the lists are indirect ones named with "Via", and they are stored
            ' exactly like the direct lists above. An entity reachable both through one of these
            ' and through a direct list is the same object instance. The .NET formatters track
            ' object identity, so such an instance is written once and shared again on reading,
            ' not duplicated.
            toBeSerializedCollection = Nothing
            ' The indirect lists run from block 25 to block 91. That is 67 blocks and 67 × 3 = 201
            ' entries, which added to the 72 from the direct lists gives the class total.
            If Not (Me.MarkedForDeletion) Then
                ' This is the first of three account lists, each through a different document:
                ' receipt voucher, payment voucher and vendor.
                toBeSerializedCollection = Me._accountCollectionViaReceiptVoucher
            End If
            ' Block 25, entries 73 to 75.
            info.AddValue("_accountCollectionViaReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountCollectionViaReceiptVoucher", Me._alwaysFetchAccountCollectionViaReceiptVoucher)
            info.AddValue("_alreadyFetchedAccountCollectionViaReceiptVoucher", Me._alreadyFetchedAccountCollectionViaReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 26, entries 76 to 78. Putting the wrong field into a block, for example
                ' the receipt voucher list here, raises no error as long as every key stays
                ' unique. The two lists would simply be restored under each other's names.
                toBeSerializedCollection = Me._accountCollectionViaPaymentVoucher
            End If
            info.AddValue("_accountCollectionViaPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountCollectionViaPaymentVoucher", Me._alwaysFetchAccountCollectionViaPaymentVoucher)
            info.AddValue("_alreadyFetchedAccountCollectionViaPaymentVoucher", Me._alreadyFetchedAccountCollectionViaPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 27 closes the account group, with entries 79 to 81.
                toBeSerializedCollection = Me._accountCollectionViaVendor
            End If
            info.AddValue("_accountCollectionViaVendor", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountCollectionViaVendor", Me._alwaysFetchAccountCollectionViaVendor)
            info.AddValue("_alreadyFetchedAccountCollectionViaVendor", Me._alreadyFetchedAccountCollectionViaVendor)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Four account cheque lists follow, in blocks 28 to 31 with entries 82 to 93, each
                ' through a different document type.
                toBeSerializedCollection = Me._accountChequeCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_accountChequeCollectionViaCustomerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 29, entries 85 to 87. When a block is copied for a new relation, all three
                ' keys must be edited. If one old key is left in place, AddValue finds a name
                ' already added and throws, and that happens at the first serialization, not at
                ' compile time.
                toBeSerializedCollection = Me._accountChequeCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 30, entries 88 to 90.
                toBeSerializedCollection = Me._accountChequeCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_accountChequeCollectionViaMiscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment", Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment", Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 31 ends the cheque group, with entries 91 to 93.
                toBeSerializedCollection = Me._accountChequeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Five bank lists begin here, in blocks 32 to 36 with entries 94 to 108. The
                ' context argument plays no part in any block. It is handed unchanged to the base
                ' class at the end.
                toBeSerializedCollection = Me._bankCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_bankCollectionViaMiscellaneousRevenue", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedBankCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 33, entries 97 to 99. Keys ending in "ViaCustomerReceiptVoucher",
                ' "ViaReceiptVoucher" and "ViaEmployeeReceiptVoucher" sit in adjacent blocks, so
                ' check the whole ending when editing any of them.
                toBeSerializedCollection = Me._bankCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaCustomerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 34, entries 100 to 102.
                toBeSerializedCollection = Me._bankCollectionViaReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankCollectionViaReceiptVoucher", Me._alwaysFetchBankCollectionViaReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaReceiptVoucher", Me._alreadyFetchedBankCollectionViaReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 35, entries 103 to 105.
                toBeSerializedCollection = Me._bankCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 36 ends the bank group, with entries 106 to 108. Worked total for a marked
                ' record: all 91 list entries hold Nothing, while the 182 flag entries keep the
                ' values the fields had.
                toBeSerializedCollection = Me._bankCollectionViaPaymentVoucher
            End If
            info.AddValue("_bankCollectionViaPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankCollectionViaPaymentVoucher", Me._alwaysFetchBankCollectionViaPaymentVoucher)
            info.AddValue("_alreadyFetchedBankCollectionViaPaymentVoucher", Me._alreadyFetchedBankCollectionViaPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' The bank account group is the largest, with nine lists in blocks 37 to 45 and
                ' entries 109 to 135. Each goes through a different document named after "Via".
                toBeSerializedCollection = Me._bankAccountCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 38, entries 112 to 114. The method keeps no state of its own. Two calls
                ' with two fresh SerializationInfo objects write the same keys each time, but a
                ' second call on the same info throws at the first name it repeats.
                toBeSerializedCollection = Me._bankAccountCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 39, entries 115 to 117.
                toBeSerializedCollection = Me._bankAccountCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 40, entries 118 to 120. Nothing in this method assigns to a list field, a
                ' flag or the deletion mark. It only reads them, and the record is left as it was.
                toBeSerializedCollection = Me._bankAccountCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_bankAccountCollectionViaCustomerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 41, entries 121 to 123. This block and block 43 are the bank account lists
                ' through the two bank deposit documents.
                toBeSerializedCollection = Me._bankAccountCollectionViaBankDeposit
            End If
            info.AddValue("_bankAccountCollectionViaBankDeposit", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaBankDeposit", Me._alwaysFetchBankAccountCollectionViaBankDeposit)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaBankDeposit", Me._alreadyFetchedBankAccountCollectionViaBankDeposit)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 42, entries 124 to 126.
                toBeSerializedCollection = Me._bankAccountCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_bankAccountCollectionViaMiscellaneousRevenue", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 43, entries 127 to 129.
                toBeSerializedCollection = Me._bankAccountCollectionViaBankDepositCash
            End If
            info.AddValue("_bankAccountCollectionViaBankDepositCash", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaBankDepositCash", Me._alwaysFetchBankAccountCollectionViaBankDepositCash)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaBankDepositCash", Me._alreadyFetchedBankAccountCollectionViaBankDepositCash)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 44, entries 130 to 132.
                toBeSerializedCollection = Me._bankAccountCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_bankAccountCollectionViaCustomerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 45 closes the bank account group, with entries 133 to 135.
                toBeSerializedCollection = Me._bankAccountCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_bankAccountCollectionViaMiscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment)

            ' Indirect lists through a single related document type, such as this one and the
            ' many-through-employee lists below, follow the same three-entry rule. None of them is
            ' skipped or written conditionally apart from the deletion check.
            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                toBeSerializedCollection = Me._benefitTypeCollectionViaEmployeeBenefitsCalculation
            End If
            ' Block 46, entries 136 to 138. Besides the employee list further down, this is the
            ' only indirect list built through benefits calculations.
            info.AddValue("_benefitTypeCollectionViaEmployeeBenefitsCalculation", toBeSerializedCollection)
            info.AddValue("_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation", Me._alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation", Me._alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Eight cash account lists start here, in blocks 47 to 54 with entries 139 to 162.
                ' Their endings are those of the bank account group without "ViaBankDeposit", in a
                ' different order.
                toBeSerializedCollection = Me._cashAccountCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 48, entries 142 to 144.
                toBeSerializedCollection = Me._cashAccountCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 49, entries 145 to 147.
                toBeSerializedCollection = Me._cashAccountCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_cashAccountCollectionViaMiscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 50, entries 148 to 150.
                toBeSerializedCollection = Me._cashAccountCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 51, entries 151 to 153.
                toBeSerializedCollection = Me._cashAccountCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_cashAccountCollectionViaMiscellaneousRevenue", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 52, entries 154 to 156. This is the cash account counterpart of the bank
                ' account list in block 43.
                toBeSerializedCollection = Me._cashAccountCollectionViaBankDepositCash
            End If
            info.AddValue("_cashAccountCollectionViaBankDepositCash", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaBankDepositCash", Me._alwaysFetchCashAccountCollectionViaBankDepositCash)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaBankDepositCash", Me._alreadyFetchedCashAccountCollectionViaBankDepositCash)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 53, entries 157 to 159.
                toBeSerializedCollection = Me._cashAccountCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_cashAccountCollectionViaCustomerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 54 ends the cash account group, with entries 160 to 162.
                toBeSerializedCollection = Me._cashAccountCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_cashAccountCollectionViaCustomerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 55, entries 163 to 165. This block and block 60 hold the purpose lists for
                ' credit and debit memos, each built through a single customer memo document.
                toBeSerializedCollection = Me._creditMemoPurposeCollectionViaCustomerCreditMemo
            End If
            info.AddValue("_creditMemoPurposeCollectionViaCustomerCreditMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo", Me._alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo)
            info.AddValue("_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo", Me._alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Four customer lists follow, in blocks 56 to 59 with entries 166 to 177, one
                ' through each of the four customer document types.
                toBeSerializedCollection = Me._customerCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_customerCollectionViaCustomerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 57, entries 169 to 171.
                toBeSerializedCollection = Me._customerCollectionViaCustomerDebitMemo
            End If
            info.AddValue("_customerCollectionViaCustomerDebitMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerDebitMemo", Me._alwaysFetchCustomerCollectionViaCustomerDebitMemo)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerDebitMemo", Me._alreadyFetchedCustomerCollectionViaCustomerDebitMemo)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 58, entries 172 to 174.
                toBeSerializedCollection = Me._customerCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_customerCollectionViaCustomerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 59, entries 175 to 177.
                toBeSerializedCollection = Me._customerCollectionViaCustomerCreditMemo
            End If
            info.AddValue("_customerCollectionViaCustomerCreditMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchCustomerCollectionViaCustomerCreditMemo", Me._alwaysFetchCustomerCollectionViaCustomerCreditMemo)
            info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerCreditMemo", Me._alreadyFetchedCustomerCollectionViaCustomerCreditMemo)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 60, entries 178 to 180.
                toBeSerializedCollection = Me._debitMemoPurposeCollectionViaCustomerDebitMemo
            End If
            info.AddValue("_debitMemoPurposeCollectionViaCustomerDebitMemo", toBeSerializedCollection)
            info.AddValue("_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo", Me._alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo)
            info.AddValue("_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo", Me._alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Six employee lists follow, in blocks 61 to 66 with entries 181 to 198. They
                ' match one for one the six employee document lists written near the top.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 62, entries 184 to 186.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 63, entries 187 to 189.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeeDeduction
            End If
            info.AddValue("_employeeCollectionViaEmployeeDeduction", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeDeduction", Me._alwaysFetchEmployeeCollectionViaEmployeeDeduction)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeDeduction", Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 64, entries 190 to 192.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 65, entries 193 to 195.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeeBenefitsCalculation
            End If
            info.AddValue("_employeeCollectionViaEmployeeBenefitsCalculation", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation", Me._alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation", Me._alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 66 ends the employee group, with entries 196 to 198.
                toBeSerializedCollection = Me._employeeCollectionViaEmployeeAddition
            End If
            info.AddValue("_employeeCollectionViaEmployeeAddition", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeAddition", Me._alwaysFetchEmployeeCollectionViaEmployeeAddition)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeAddition", Me._alreadyFetchedEmployeeCollectionViaEmployeeAddition)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 67, entries 199 to 201. It pairs with block 68: the addition type and
                ' deduction type lists each go through a single employee document.
                toBeSerializedCollection = Me._employeeAdditionTypeCollectionViaEmployeeAddition
            End If
            info.AddValue("_employeeAdditionTypeCollectionViaEmployeeAddition", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition", Me._alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition)
            info.AddValue("_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition", Me._alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 68, entries 202 to 204.
                toBeSerializedCollection = Me._employeeDeductionTypeCollectionViaEmployeeDeduction
            End If
            info.AddValue("_employeeDeductionTypeCollectionViaEmployeeDeduction", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction", Me._alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction)
            info.AddValue("_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction", Me._alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Blocks 69 and 70 hold the employee purpose lists, through payment vouchers and
                ' through receipt vouchers, with entries 205 to 210.
                toBeSerializedCollection = Me._employeePurposeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 70, entries 208 to 210.
                toBeSerializedCollection = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 71, entries 211 to 213.
                toBeSerializedCollection = Me._employeeSalaryCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 72, entries 214 to 216. Among the lists through miscellaneous payments,
                ' the payee list is the only one outside the cheque, bank account, cash account
                ' and payment type groups.
                toBeSerializedCollection = Me._payeeCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_payeeCollectionViaMiscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPayeeCollectionViaMiscellaneousPayment", Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Seven payment type lists follow, in blocks 73 to 79 with entries 217 to 237.
                toBeSerializedCollection = Me._paymentTypeCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaCustomerReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 74, entries 220 to 222.
                toBeSerializedCollection = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 75, entries 223 to 225.
                toBeSerializedCollection = Me._paymentTypeCollectionViaEmployeePaymentVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 76, entries 226 to 228.
                toBeSerializedCollection = Me._paymentTypeCollectionViaMiscellaneousRevenue
            End If
            info.AddValue("_paymentTypeCollectionViaMiscellaneousRevenue", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 77, entries 229 to 231.
                toBeSerializedCollection = Me._paymentTypeCollectionViaMiscellaneousPayment
            End If
            info.AddValue("_paymentTypeCollectionViaMiscellaneousPayment", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 78, entries 232 to 234.
                toBeSerializedCollection = Me._paymentTypeCollectionViaCustomerPaymentVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaCustomerPaymentVoucher", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 79 ends the payment type group, with entries 235 to 237.
                toBeSerializedCollection = Me._paymentTypeCollectionViaEmployeeSalaryDetail
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)

            ' The purchase, vendor and warehouse lists that follow are written in the same form.
            ' The number of entries each adds is fixed at three, whatever the list contains.
            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 80, entries 238 to 240. With block 81 it forms the pair built through
                ' purchase costs, alongside the vendor list in block 87.
                toBeSerializedCollection = Me._purchaseCollectionViaPurchaseCost
            End If
            info.AddValue("_purchaseCollectionViaPurchaseCost", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchaseCollectionViaPurchaseCost", Me._alwaysFetchPurchaseCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedPurchaseCollectionViaPurchaseCost", Me._alreadyFetchedPurchaseCollectionViaPurchaseCost)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 81, entries 241 to 243.
                toBeSerializedCollection = Me._purchaseCostTypeCollectionViaPurchaseCost
            End If
            info.AddValue("_purchaseCostTypeCollectionViaPurchaseCost", toBeSerializedCollection)
            info.AddValue("_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost", Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost", Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Six vendor lists follow, in blocks 82 to 87 with entries 244 to 261. They go
                ' through asset purchases, purchases, service purchases, purchase returns,
                ' purchase orders and purchase costs.
                toBeSerializedCollection = Me._vendorCollectionViaAssetPurchase
            End If
            info.AddValue("_vendorCollectionViaAssetPurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaAssetPurchase", Me._alwaysFetchVendorCollectionViaAssetPurchase)
            info.AddValue("_alreadyFetchedVendorCollectionViaAssetPurchase", Me._alreadyFetchedVendorCollectionViaAssetPurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 83, entries 247 to 249.
                toBeSerializedCollection = Me._vendorCollectionViaPurchase
            End If
            info.AddValue("_vendorCollectionViaPurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchase", Me._alwaysFetchVendorCollectionViaPurchase)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchase", Me._alreadyFetchedVendorCollectionViaPurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 84, entries 250 to 252.
                toBeSerializedCollection = Me._vendorCollectionViaServicePurchase
            End If
            info.AddValue("_vendorCollectionViaServicePurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaServicePurchase", Me._alwaysFetchVendorCollectionViaServicePurchase)
            info.AddValue("_alreadyFetchedVendorCollectionViaServicePurchase", Me._alreadyFetchedVendorCollectionViaServicePurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 85, entries 253 to 255.
                toBeSerializedCollection = Me._vendorCollectionViaPurchaseReturn
            End If
            info.AddValue("_vendorCollectionViaPurchaseReturn", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseReturn", Me._alwaysFetchVendorCollectionViaPurchaseReturn)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseReturn", Me._alreadyFetchedVendorCollectionViaPurchaseReturn)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 86, entries 256 to 258.
                toBeSerializedCollection = Me._vendorCollectionViaPurchaseOrder
            End If
            info.AddValue("_vendorCollectionViaPurchaseOrder", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseOrder", Me._alwaysFetchVendorCollectionViaPurchaseOrder)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseOrder", Me._alreadyFetchedVendorCollectionViaPurchaseOrder)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 87 ends the vendor group, with entries 259 to 261.
                toBeSerializedCollection = Me._vendorCollectionViaPurchaseCost
            End If
            info.AddValue("_vendorCollectionViaPurchaseCost", toBeSerializedCollection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseCost", Me._alwaysFetchVendorCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseCost", Me._alreadyFetchedVendorCollectionViaPurchaseCost)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Four warehouse lists follow, in blocks 88 to 91 with entries 262 to 273. They
                ' cover four of the six documents in the vendor group, leaving out service
                ' purchases and purchase costs.
                toBeSerializedCollection = Me._warehouseCollectionViaPurchase
            End If
            info.AddValue("_warehouseCollectionViaPurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchWarehouseCollectionViaPurchase", Me._alwaysFetchWarehouseCollectionViaPurchase)
            info.AddValue("_alreadyFetchedWarehouseCollectionViaPurchase", Me._alreadyFetchedWarehouseCollectionViaPurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 89, entries 265 to 267.
                toBeSerializedCollection = Me._warehouseCollectionViaAssetPurchase
            End If
            info.AddValue("_warehouseCollectionViaAssetPurchase", toBeSerializedCollection)
            info.AddValue("_alwaysFetchWarehouseCollectionViaAssetPurchase", Me._alwaysFetchWarehouseCollectionViaAssetPurchase)
            info.AddValue("_alreadyFetchedWarehouseCollectionViaAssetPurchase", Me._alreadyFetchedWarehouseCollectionViaAssetPurchase)

            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 90, entries 268 to 270.
                toBeSerializedCollection = Me._warehouseCollectionViaPurchaseReturn
            End If
            info.AddValue("_warehouseCollectionViaPurchaseReturn", toBeSerializedCollection)
            info.AddValue("_alwaysFetchWarehouseCollectionViaPurchaseReturn", Me._alwaysFetchWarehouseCollectionViaPurchaseReturn)
            info.AddValue("_alreadyFetchedWarehouseCollectionViaPurchaseReturn", Me._alreadyFetchedWarehouseCollectionViaPurchaseReturn)

            ' This is the last list block. Any new list must be written before the base call, but
            ' its place among the blocks does not matter, since entries are found by name rather
            ' than by position.
            toBeSerializedCollection = Nothing
            If Not (Me.MarkedForDeletion) Then
                ' Block 91, entries 271 to 273. These are the final three entries this class
                ' writes before the base class adds its own.
                toBeSerializedCollection = Me._warehouseCollectionViaPurchaseOrder
            End If
            info.AddValue("_warehouseCollectionViaPurchaseOrder", toBeSerializedCollection)
            info.AddValue("_alwaysFetchWarehouseCollectionViaPurchaseOrder", Me._alwaysFetchWarehouseCollectionViaPurchaseOrder)
            info.AddValue("_alreadyFetchedWarehouseCollectionViaPurchaseOrder", Me._alreadyFetchedWarehouseCollectionViaPurchaseOrder)


            ' The base class adds its own entries to the same SerializationInfo after the lists
            ' and flags. Its names must not collide with any key written above, or AddValue
            ' throws. Values are read back by name, so this call's position does not affect how
            ' they are read. It must stay, because it writes the state this class does not.
            MyBase.GetObjectData(info, context)

        End Sub

    End Class
End Namespace
