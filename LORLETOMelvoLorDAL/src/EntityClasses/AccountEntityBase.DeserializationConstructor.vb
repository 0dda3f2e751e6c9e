' Rebuilds an account entity from serialized data, and adjusts two behaviours: what happens when
' its final-account foreign key field changes, and where inheritance lookups come from. The
' protected constructor first lets the base class restore its own state. It then reads, by name,
' each related collection together with an always-fetch flag and an already-fetched flag for that
' relation. Last it reads the single related FinalAccountEntity with its flags and hooks that
' entity's AfterSave event back into this one. Only after every field is assigned does it hand the
' field-info and persistence-info singletons to the base FixupDeserialization.
' PerformDesyncSetupFKFieldChange handles the IntFinalAccount index itself and passes every other
' index to the base class.
Namespace EntityClasses
    Partial Public MustInherit Class AccountEntityBase
        Inherits CommonEntityBase

#If Not CF Then
        ''' <summary> Protected constructor, only used for de-serialization</summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base constructor runs first, with the same info and context, so CommonEntityBase
            ' restores its own serialized state before any field of this class is read.
            MyBase.New(info, context)
            ' Each related collection is read with GetValue, using the exact field name as the
            ' key, then cast with CType to its collection type. A key absent from info makes
            ' GetValue throw a SerializationException. A stored null comes back as Nothing, so
            ' _bankAccount can legitimately be Nothing after this line.
            Me._bankAccount = CType(info.GetValue("_bankAccount", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
            ' Each relation carries two Boolean flags read with GetBoolean. Both keys must be
            ' present, because GetBoolean throws when the name is missing, and it also fails when
            ' the stored value cannot be converted to Boolean.
            Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
            ' The already-fetched flag is restored exactly as stored rather than reset to False,
            ' so the copy keeps whatever value the serialized entity had.
            Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
            ' The same three reads repeat for every relation below: the collection, the
            ' always-fetch flag, the already-fetched flag. Adding a relation means adding all
            ' three reads, with key strings that match the names under which the values were
            ' stored.
            Me._cashAccount = CType(info.GetValue("_cashAccount", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
            Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
            Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
            ' The cost center allocation collection is restored independently of
            ' _costCenterCollectionViaCostCenterAllocation further down. The two are separate
            ' fields with separate keys and separate flag pairs.
            Me._costCenterAllocation = CType(info.GetValue("_costCenterAllocation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection)
            Me._alwaysFetchCostCenterAllocation = info.GetBoolean("_alwaysFetchCostCenterAllocation")
            Me._alreadyFetchedCostCenterAllocation = info.GetBoolean("_alreadyFetchedCostCenterAllocation")
            ' The credit memo purpose collection and the debit memo purpose collection below use
            ' different collection types. A stored object of the wrong type makes GetValue or
            ' CType throw here instead of passing silently.
            Me._creditMemoPurpose = CType(info.GetValue("_creditMemoPurpose", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection)
            Me._alwaysFetchCreditMemoPurpose = info.GetBoolean("_alwaysFetchCreditMemoPurpose")
            Me._alreadyFetchedCreditMemoPurpose = info.GetBoolean("_alreadyFetchedCreditMemoPurpose")
            ' The customer collection follows the same pattern. Nothing is validated beyond the
            ' type conversion, so an empty collection and a missing one (Nothing) are both
            ' accepted.
            Me._customer = CType(info.GetValue("_customer", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
            Me._alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
            Me._alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
            Me._debitMemoPurpose = CType(info.GetValue("_debitMemoPurpose", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection)
            Me._alwaysFetchDebitMemoPurpose = info.GetBoolean("_alwaysFetchDebitMemoPurpose")
            Me._alreadyFetchedDebitMemoPurpose = info.GetBoolean("_alreadyFetchedDebitMemoPurpose")
            ' The default account collection is one more independent relation, restored with its
            ' own pair of flags.
            Me._defaultAccount = CType(info.GetValue("_defaultAccount", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection)
            Me._alwaysFetchDefaultAccount = info.GetBoolean("_alwaysFetchDefaultAccount")
            Me._alreadyFetchedDefaultAccount = info.GetBoolean("_alreadyFetchedDefaultAccount")
            ' _employeeLoan, _employeeSalary, _employeeSocialSecurity, _employeeLeaveAllowance and
            ' _employeeIndemnityAllowance all hold an EmployeeCollection, and only the key string
            ' tells them apart. Swapping two key strings would load one relation's data into
            ' another field with no cast error to reveal it.
            Me._employeeLoan = CType(info.GetValue("_employeeLoan", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            Me._alwaysFetchEmployeeLoan = info.GetBoolean("_alwaysFetchEmployeeLoan")
            Me._alreadyFetchedEmployeeLoan = info.GetBoolean("_alreadyFetchedEmployeeLoan")
            ' Same collection type as _employeeLoan. Only the key "_employeeSalary" and the flag
            ' keys that follow select this relation.
            Me._employeeSalary = CType(info.GetValue("_employeeSalary", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            Me._alwaysFetchEmployeeSalary = info.GetBoolean("_alwaysFetchEmployeeSalary")
            Me._alreadyFetchedEmployeeSalary = info.GetBoolean("_alreadyFetchedEmployeeSalary")
            Me._employeeSocialSecurity = CType(info.GetValue("_employeeSocialSecurity", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            Me._alwaysFetchEmployeeSocialSecurity = info.GetBoolean("_alwaysFetchEmployeeSocialSecurity")
            Me._alreadyFetchedEmployeeSocialSecurity = info.GetBoolean("_alreadyFetchedEmployeeSocialSecurity")
            Me._employeeLeaveAllowance = CType(info.GetValue("_employeeLeaveAllowance", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            Me._alwaysFetchEmployeeLeaveAllowance = info.GetBoolean("_alwaysFetchEmployeeLeaveAllowance")
            Me._alreadyFetchedEmployeeLeaveAllowance = info.GetBoolean("_alreadyFetchedEmployeeLeaveAllowance")
            ' The last of the five EmployeeCollection fields. After this point the collection type
            ' changes again with each relation.
            Me._employeeIndemnityAllowance = CType(info.GetValue("_employeeIndemnityAllowance", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            Me._alwaysFetchEmployeeIndemnityAllowance = info.GetBoolean("_alwaysFetchEmployeeIndemnityAllowance")
            Me._alreadyFetchedEmployeeIndemnityAllowance = info.GetBoolean("_alreadyFetchedEmployeeIndemnityAllowance")
            ' Addition types and deduction types use distinct collection classes, so a mix-up
            ' between these two keys would surface as a conversion failure rather than as wrong
            ' data.
            Me._employeeAdditionType = CType(info.GetValue("_employeeAdditionType", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection)
            Me._alwaysFetchEmployeeAdditionType = info.GetBoolean("_alwaysFetchEmployeeAdditionType")
            Me._alreadyFetchedEmployeeAdditionType = info.GetBoolean("_alreadyFetchedEmployeeAdditionType")
            Me._employeeDeductionType = CType(info.GetValue("_employeeDeductionType", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection)
            Me._alwaysFetchEmployeeDeductionType = info.GetBoolean("_alwaysFetchEmployeeDeductionType")
            Me._alreadyFetchedEmployeeDeductionType = info.GetBoolean("_alreadyFetchedEmployeeDeductionType")
            ' The employee purpose collection is restored like the credit and debit memo purposes,
            ' with its own type and flag pair.
            Me._employeePurpose = CType(info.GetValue("_employeePurpose", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
            Me._alwaysFetchEmployeePurpose = info.GetBoolean("_alwaysFetchEmployeePurpose")
            Me._alreadyFetchedEmployeePurpose = info.GetBoolean("_alreadyFetchedEmployeePurpose")
            ' The general ledger and journal detail collections are restored independently. Their
            ' flags are read even when the collection itself is Nothing, because every key is
            ' expected in info.
            Me._generalLedger = CType(info.GetValue("_generalLedger", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.GeneralLedgerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.GeneralLedgerCollection)
            Me._alwaysFetchGeneralLedger = info.GetBoolean("_alwaysFetchGeneralLedger")
            Me._alreadyFetchedGeneralLedger = info.GetBoolean("_alreadyFetchedGeneralLedger")
            Me._journalDetail = CType(info.GetValue("_journalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection)
            Me._alwaysFetchJournalDetail = info.GetBoolean("_alwaysFetchJournalDetail")
            Me._alreadyFetchedJournalDetail = info.GetBoolean("_alreadyFetchedJournalDetail")
            ' Miscellaneous expense and miscellaneous income are separate relations with separate
            ' collection types and separate flags.
            Me._miscellaneousExpense = CType(info.GetValue("_miscellaneousExpense", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection)
            Me._alwaysFetchMiscellaneousExpense = info.GetBoolean("_alwaysFetchMiscellaneousExpense")
            Me._alreadyFetchedMiscellaneousExpense = info.GetBoolean("_alreadyFetchedMiscellaneousExpense")
            Me._miscellaneousIncome = CType(info.GetValue("_miscellaneousIncome", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection)
            Me._alwaysFetchMiscellaneousIncome = info.GetBoolean("_alwaysFetchMiscellaneousIncome")
            Me._alreadyFetchedMiscellaneousIncome = info.GetBoolean("_alreadyFetchedMiscellaneousIncome")
            ' The payment voucher collection and the payment voucher detail collection below are
            ' distinct relations, each with its own flag pair. Restoring one does not touch the
            ' other's fields.
            Me._paymentVoucher = CType(info.GetValue("_paymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection)
            Me._alwaysFetchPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentVoucher")
            Me._alreadyFetchedPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentVoucher")
            Me._paymentVoucherDetail = CType(info.GetValue("_paymentVoucherDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherDetailCollection)
            Me._alwaysFetchPaymentVoucherDetail = info.GetBoolean("_alwaysFetchPaymentVoucherDetail")
            Me._alreadyFetchedPaymentVoucherDetail = info.GetBoolean("_alreadyFetchedPaymentVoucherDetail")
            ' The purchase cost type collection follows the standard three-read pattern.
            Me._purchaseCostType = CType(info.GetValue("_purchaseCostType", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection)
            Me._alwaysFetchPurchaseCostType = info.GetBoolean("_alwaysFetchPurchaseCostType")
            Me._alreadyFetchedPurchaseCostType = info.GetBoolean("_alreadyFetchedPurchaseCostType")
            ' The receipt voucher and receipt voucher detail collections mirror the payment
            ' voucher pair above.
            Me._receiptVoucher = CType(info.GetValue("_receiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection)
            Me._alwaysFetchReceiptVoucher = info.GetBoolean("_alwaysFetchReceiptVoucher")
            Me._alreadyFetchedReceiptVoucher = info.GetBoolean("_alreadyFetchedReceiptVoucher")
            Me._receiptVoucherDetail = CType(info.GetValue("_receiptVoucherDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherDetailCollection)
            Me._alwaysFetchReceiptVoucherDetail = info.GetBoolean("_alwaysFetchReceiptVoucherDetail")
            Me._alreadyFetchedReceiptVoucherDetail = info.GetBoolean("_alreadyFetchedReceiptVoucherDetail")
            ' The vendor collection is the last relation before the warehouse group.
            Me._vendor = CType(info.GetValue("_vendor", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
            Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
            Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
            ' Four fields, _warehouse__, _warehouse___, _warehouse and _warehouse_, share
            ' WarehouseCollection and differ only in trailing underscores. SerializationInfo looks
            ' values up by name, so reading them in this order has no effect on the result. Each
            ' exact key must still exist.
            Me._warehouse__ = CType(info.GetValue("_warehouse__", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
            Me._alwaysFetchWarehouse__ = info.GetBoolean("_alwaysFetchWarehouse__")
            Me._alreadyFetchedWarehouse__ = info.GetBoolean("_alreadyFetchedWarehouse__")
            Me._warehouse___ = CType(info.GetValue("_warehouse___", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
            Me._alwaysFetchWarehouse___ = info.GetBoolean("_alwaysFetchWarehouse___")
            Me._alreadyFetchedWarehouse___ = info.GetBoolean("_alreadyFetchedWarehouse___")
            ' Here the key has no trailing underscore. A typo that adds or drops an underscore in
            ' any of these four keys would read another warehouse field's data or throw for a
            ' missing name.
            Me._warehouse = CType(info.GetValue("_warehouse", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
            Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
            Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")
            Me._warehouse_ = CType(info.GetValue("_warehouse_", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
            Me._alwaysFetchWarehouse_ = info.GetBoolean("_alwaysFetchWarehouse_")
            Me._alreadyFetchedWarehouse_ = info.GetBoolean("_alreadyFetchedWarehouse_")
            ' The CollectionVia fields start here. _bankCollectionViaReceiptVoucher,
            ' _bankCollectionViaPaymentVoucher and _bankCollectionViaBankAccount are three
            ' separate BankCollection fields, each restored with its own pair of flags.
            Me._bankCollectionViaReceiptVoucher = CType(info.GetValue("_bankCollectionViaReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
            Me._alwaysFetchBankCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaReceiptVoucher")
            Me._alreadyFetchedBankCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaReceiptVoucher")
            Me._bankCollectionViaPaymentVoucher = CType(info.GetValue("_bankCollectionViaPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
            Me._alwaysFetchBankCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaPaymentVoucher")
            Me._alreadyFetchedBankCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaPaymentVoucher")
            Me._bankCollectionViaBankAccount = CType(info.GetValue("_bankCollectionViaBankAccount", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
            Me._alwaysFetchBankCollectionViaBankAccount = info.GetBoolean("_alwaysFetchBankCollectionViaBankAccount")
            Me._alreadyFetchedBankCollectionViaBankAccount = info.GetBoolean("_alreadyFetchedBankCollectionViaBankAccount")
            ' The cost center collection via cost center allocation is restored on its own, apart
            ' from the _costCenterAllocation field read earlier.
            Me._costCenterCollectionViaCostCenterAllocation = CType(info.GetValue("_costCenterCollectionViaCostCenterAllocation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterCollection)
            Me._alwaysFetchCostCenterCollectionViaCostCenterAllocation = info.GetBoolean("_alwaysFetchCostCenterCollectionViaCostCenterAllocation")
            Me._alreadyFetchedCostCenterCollectionViaCostCenterAllocation = info.GetBoolean("_alreadyFetchedCostCenterCollectionViaCostCenterAllocation")
            ' Three CurrencyCollection fields follow, via vendor, receipt voucher and payment
            ' voucher. As with the bank group, they share a type and are distinguished only by
            ' key.
            Me._currencyCollectionViaVendor = CType(info.GetValue("_currencyCollectionViaVendor", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaVendor = info.GetBoolean("_alwaysFetchCurrencyCollectionViaVendor")
            Me._alreadyFetchedCurrencyCollectionViaVendor = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaVendor")
            Me._currencyCollectionViaReceiptVoucher = CType(info.GetValue("_currencyCollectionViaReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaReceiptVoucher")
            Me._alreadyFetchedCurrencyCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaReceiptVoucher")
            Me._currencyCollectionViaPaymentVoucher = CType(info.GetValue("_currencyCollectionViaPaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPaymentVoucher")
            Me._alreadyFetchedCurrencyCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPaymentVoucher")
            ' Five EmployeeDepartmentCollection fields are read in mixed order: the bare name plus
            ' variants ending in one to four underscores. Order does not matter for name-keyed
            ' lookup, but all five keys and their ten flag keys must exist.
            Me._employeeDepartmentCollectionViaEmployee = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)
            Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee")
            Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee")
            Me._employeeDepartmentCollectionViaEmployee___ = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee___", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)
            Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee___ = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee___")
            Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee___")
            Me._employeeDepartmentCollectionViaEmployee__ = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee__", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)
            Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee__ = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee__")
            Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee__")
            Me._employeeDepartmentCollectionViaEmployee_ = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee_", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)
            Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee_ = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee_")
            Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee_")
            Me._employeeDepartmentCollectionViaEmployee____ = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee____", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection)
            Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee____ = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee____")
            Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee____")
            ' The EmployeeJobTitleCollection group has the same shape as the department group. It
            ' has five keys that differ only by trailing underscores, read in an order unrelated
            ' to underscore count.
            Me._employeeJobTitleCollectionViaEmployee_ = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee_", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)
            Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee_ = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee_")
            Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee_")
            Me._employeeJobTitleCollectionViaEmployee = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)
            Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee")
            Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee")
            Me._employeeJobTitleCollectionViaEmployee__ = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee__", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)
            Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee__ = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee__")
            Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee__")
            Me._employeeJobTitleCollectionViaEmployee____ = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee____", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)
            Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee____ = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee____")
            Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee____")
            Me._employeeJobTitleCollectionViaEmployee___ = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee___", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection)
            Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee___ = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee___")
            Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee___")
            ' The EmployeeNationalityCollection group repeats the five-key pattern once more. Each
            ' key restores its own field and flag pair.
            Me._employeeNationalityCollectionViaEmployee = CType(info.GetValue("_employeeNationalityCollectionViaEmployee", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)
            Me._alwaysFetchEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee")
            Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee")
            Me._employeeNationalityCollectionViaEmployee_ = CType(info.GetValue("_employeeNationalityCollectionViaEmployee_", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)
            Me._alwaysFetchEmployeeNationalityCollectionViaEmployee_ = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee_")
            Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee_")
            Me._employeeNationalityCollectionViaEmployee__ = CType(info.GetValue("_employeeNationalityCollectionViaEmployee__", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)
            Me._alwaysFetchEmployeeNationalityCollectionViaEmployee__ = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee__")
            Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee__")
            Me._employeeNationalityCollectionViaEmployee____ = CType(info.GetValue("_employeeNationalityCollectionViaEmployee____", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)
            Me._alwaysFetchEmployeeNationalityCollectionViaEmployee____ = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee____")
            Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee____")
            Me._employeeNationalityCollectionViaEmployee___ = CType(info.GetValue("_employeeNationalityCollectionViaEmployee___", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection)
            Me._alwaysFetchEmployeeNationalityCollectionViaEmployee___ = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee___")
            Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee___")
            ' The journal, payment voucher and receipt voucher collections reached through their
            ' detail relations close the collection list. Each is restored like the others.
            Me._journalCollectionViaJournalDetail = CType(info.GetValue("_journalCollectionViaJournalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection)
            Me._alwaysFetchJournalCollectionViaJournalDetail = info.GetBoolean("_alwaysFetchJournalCollectionViaJournalDetail")
            Me._alreadyFetchedJournalCollectionViaJournalDetail = info.GetBoolean("_alreadyFetchedJournalCollectionViaJournalDetail")
            Me._paymentVoucherCollectionViaPaymentVoucherDetail = CType(info.GetValue("_paymentVoucherCollectionViaPaymentVoucherDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection)
            Me._alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail = info.GetBoolean("_alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail")
            Me._alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = info.GetBoolean("_alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail")
            Me._receiptVoucherCollectionViaReceiptVoucherDetail = CType(info.GetValue("_receiptVoucherCollectionViaReceiptVoucherDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection)
            Me._alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail = info.GetBoolean("_alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail")
            Me._alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = info.GetBoolean("_alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail")
            ' The only single-entity reference in the list: _finalAccount is read as a
            ' FinalAccountEntity rather than a collection. It comes back as Nothing when no final
            ' account was stored with the object.
            Me._finalAccount = CType(info.GetValue("_finalAccount", GetType(FinalAccountEntity)), FinalAccountEntity)
            ' AddHandler on a Nothing instance throws NullReferenceException, so the AfterSave
            ' subscription is attached only when a final account was restored. The subscription
            ' routes the restored entity's AfterSave event to this entity's OnEntityAfterSave.
            If Not Me._finalAccount Is Nothing Then
                AddHandler Me._finalAccount.AfterSave, AddressOf OnEntityAfterSave
            End If
            ' _finalAccountReturnsNewIfNotFound is a plain Boolean read after the handler is
            ' attached. Its position relative to AddHandler does not affect the value.
            Me._finalAccountReturnsNewIfNotFound = info.GetBoolean("_finalAccountReturnsNewIfNotFound")
            ' The flag pair for the single final account reference is read the same way as the
            ' collection flags. It is restored whether or not _finalAccount is Nothing.
            Me._alwaysFetchFinalAccount = info.GetBoolean("_alwaysFetchFinalAccount")
            Me._alreadyFetchedFinalAccount = info.GetBoolean("_alreadyFetchedFinalAccount")

            ' Called last, once every field of this class has been assigned, so the base
            ' FixupDeserialization works on the fully restored object. It receives the instances
            ' returned by the field-info and persistence-info provider singletons.
            MyBase.FixupDeserialization(LORLETO.MelvoLor.DAL.HelperClasses.FieldInfoProviderSingleton.GetInstance(), LORLETO.MelvoLor.DAL.HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
        End Sub

#End If

#Region "Custom Methods"

        ''' <summary>
        ''' Reacts to a change of the foreign-key field identified by fieldIndex. The Integer is
        ''' cast to AccountFieldIndex, and CType from an integer to an enum does not fail, so an
        ''' index with no matching member falls through to Case Else.
        ''' </summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case CType(fieldIndex, AccountFieldIndex)
                ' Only IntFinalAccount is handled in this class, because it is the field connected
                ' to the _finalAccount reference and its flags.
                Case AccountFieldIndex.IntFinalAccount
                    ' Undoes the setup with the current FinalAccount relation by calling
                    ' DesetupSyncFinalAccount with True and False. The fetched flag is cleared
                    ' afterwards, not before.
                    DesetupSyncFinalAccount(True, False)
                    ' Resetting _alreadyFetchedFinalAccount to False means the entity no longer
                    ' records the final account as fetched once the foreign key value has changed.
                    Me._alreadyFetchedFinalAccount = False
                Case Else
                    ' Every other index, including values outside AccountFieldIndex, goes
                    ' unchanged to the base implementation, so the base class's own foreign keys
                    ' keep their handling.
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub
#End Region

#Region "Custom Methods"

        ''' <summary>
        ''' Supplies inheritance information to the base entity logic. Nothing is cached in this
        ''' class: each call returns whatever InheritanceInfoProviderSingleton.GetInstance yields at
        ''' that moment.
        ''' </summary>
        Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
            Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
        End Function

#End Region

    End Class
End Namespace
