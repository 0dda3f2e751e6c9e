' Routes one related entity, identified by a relation name, into the matching navigator of an
' account entity and records that the relation counts as fetched, as an override of an LLBLGen Pro
' ORM support hook that takes an IEntity. A caller passes a property name and an entity, and the
' Select Case picks the branch whose label equals that name. Each branch sets its own
' _alreadyFetched flag first and then stores the entity. The single-valued FinalAccount is
' assigned directly, while every other branch appends to a collection property and skips Nothing.
' Names with no matching label reach the empty Case Else and change no state.
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
    Partial Public MustInherit Class AccountEntityBase
        Inherits CommonEntityBase

#Region "Custom Methods"

        ''' <summary>Sets a specific property as being fetched.</summary>
        ''' <param name="propertyName">Name of the property. If not found, it will silently fail.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            ' Each label must match the incoming name exactly, trailing underscores included, so
            ' "Warehouse_" and "Warehouse__" reach different branches. Labels are mutually
            ' exclusive, so their order has no effect on which branch runs. A Nothing name matches
            ' no label and falls through to Case Else.
            Select Case propertyName
                ' FinalAccount is the only branch that treats the relation as a single reference
                ' rather than a collection.
                Case "FinalAccount"
                    ' The flag is set before the cast, so if entity is not a FinalAccountEntity
                    ' the InvalidCastException leaves this flag already True.
                    _alreadyFetchedFinalAccount = True
                    ' There is no Nothing check here, unlike the collection branches, so passing
                    ' Nothing clears FinalAccount and still marks it as fetched.
                    Me.FinalAccount = CType(entity, FinalAccountEntity)
                ' From here on, every branch follows one pattern: set the flag unconditionally,
                ' then append only a non-Nothing entity to the named collection.
                Case "BankAccount"
                    ' The flag is raised even when entity is Nothing, so a call with Nothing marks
                    ' BankAccount as fetched with no member added.
                    _alreadyFetchedBankAccount = True
                    ' Skipping Nothing keeps null members out of the collection. Calling with
                    ' Nothing still records the relation as fetched through the flag above.
                    If Not entity Is Nothing Then
                        ' Existing members are not cleared, so repeated calls accumulate. For
                        ' example, three calls with three bank accounts leave three more items in
                        ' the collection.
                        Me.BankAccount.Add(CType(entity, BankAccountEntity))
                    End If
                ' CashAccount follows the same flag-then-append pattern. A wrong entity type
                ' throws at CType after the flag is already set.
                Case "CashAccount"
                    _alreadyFetchedCashAccount = True
                    If Not entity Is Nothing Then
                        Me.CashAccount.Add(CType(entity, CashAccountEntity))
                    End If
                ' CostCenterAllocation holds allocation entities directly.
                ' CostCenterCollectionViaCostCenterAllocation, further down, holds
                ' CostCenterEntity objects instead.
                Case "CostCenterAllocation"
                    _alreadyFetchedCostCenterAllocation = True
                    If Not entity Is Nothing Then
                        Me.CostCenterAllocation.Add(CType(entity, CostCenterAllocationEntity))
                    End If
                ' CreditMemoPurpose and DebitMemoPurpose are separate relations with separate
                ' flags and their own entity types.
                Case "CreditMemoPurpose"
                    _alreadyFetchedCreditMemoPurpose = True
                    If Not entity Is Nothing Then
                        Me.CreditMemoPurpose.Add(CType(entity, CreditMemoPurposeEntity))
                    End If
                ' The Customer collection receives CustomerEntity objects and is independent of
                ' the Vendor branch near the end.
                Case "Customer"
                    _alreadyFetchedCustomer = True
                    If Not entity Is Nothing Then
                        Me.Customer.Add(CType(entity, CustomerEntity))
                    End If
                Case "DebitMemoPurpose"
                    _alreadyFetchedDebitMemoPurpose = True
                    If Not entity Is Nothing Then
                        Me.DebitMemoPurpose.Add(CType(entity, DebitMemoPurposeEntity))
                    End If
                ' DefaultAccount appends DefaultAccountEntity items under its own flag, like the
                ' surrounding cases.
                Case "DefaultAccount"
                    _alreadyFetchedDefaultAccount = True
                    If Not entity Is Nothing Then
                        Me.DefaultAccount.Add(CType(entity, DefaultAccountEntity))
                    End If
                ' EmployeeLoan starts a run of five branches that all cast to EmployeeEntity. Only
                ' the name decides which collection and flag are touched.
                Case "EmployeeLoan"
                    _alreadyFetchedEmployeeLoan = True
                    If Not entity Is Nothing Then
                        Me.EmployeeLoan.Add(CType(entity, EmployeeEntity))
                    End If
                ' An EmployeeEntity given under "EmployeeSalary" lands only in EmployeeSalary, not
                ' in any other employee collection.
                Case "EmployeeSalary"
                    _alreadyFetchedEmployeeSalary = True
                    If Not entity Is Nothing Then
                        Me.EmployeeSalary.Add(CType(entity, EmployeeEntity))
                    End If
                ' The same employee passed once under each of the five employee names ends up in
                ' five collections and sets five flags.
                Case "EmployeeSocialSecurity"
                    _alreadyFetchedEmployeeSocialSecurity = True
                    If Not entity Is Nothing Then
                        Me.EmployeeSocialSecurity.Add(CType(entity, EmployeeEntity))
                    End If
                Case "EmployeeLeaveAllowance"
                    _alreadyFetchedEmployeeLeaveAllowance = True
                    If Not entity Is Nothing Then
                        Me.EmployeeLeaveAllowance.Add(CType(entity, EmployeeEntity))
                    End If
                ' EmployeeIndemnityAllowance closes the five employee collections that share
                ' EmployeeEntity as their element type.
                Case "EmployeeIndemnityAllowance"
                    _alreadyFetchedEmployeeIndemnityAllowance = True
                    If Not entity Is Nothing Then
                        Me.EmployeeIndemnityAllowance.Add(CType(entity, EmployeeEntity))
                    End If
                ' EmployeeAdditionType and EmployeeDeductionType cast to their own entity types,
                ' unlike the employee collections above.
                Case "EmployeeAdditionType"
                    _alreadyFetchedEmployeeAdditionType = True
                    If Not entity Is Nothing Then
                        Me.EmployeeAdditionType.Add(CType(entity, EmployeeAdditionTypeEntity))
                    End If
                Case "EmployeeDeductionType"
                    _alreadyFetchedEmployeeDeductionType = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDeductionType.Add(CType(entity, EmployeeDeductionTypeEntity))
                    End If
                Case "EmployeePurpose"
                    _alreadyFetchedEmployeePurpose = True
                    If Not entity Is Nothing Then
                        Me.EmployeePurpose.Add(CType(entity, EmployeePurposeEntity))
                    End If
                ' GeneralLedger gathers GeneralLedgerEntity items. Its flag is independent of
                ' every other relation's flag.
                Case "GeneralLedger"
                    _alreadyFetchedGeneralLedger = True
                    If Not entity Is Nothing Then
                        Me.GeneralLedger.Add(CType(entity, GeneralLedgerEntity))
                    End If
                ' JournalDetail stores detail rows, while JournalCollectionViaJournalDetail stores
                ' JournalEntity objects under a different flag.
                Case "JournalDetail"
                    _alreadyFetchedJournalDetail = True
                    If Not entity Is Nothing Then
                        Me.JournalDetail.Add(CType(entity, JournalDetailEntity))
                    End If
                ' MiscellaneousExpense and MiscellaneousIncome are distinct collections, so one
                ' entity type cannot be routed into the other.
                Case "MiscellaneousExpense"
                    _alreadyFetchedMiscellaneousExpense = True
                    If Not entity Is Nothing Then
                        Me.MiscellaneousExpense.Add(CType(entity, MiscellaneousExpenseEntity))
                    End If
                Case "MiscellaneousIncome"
                    _alreadyFetchedMiscellaneousIncome = True
                    If Not entity Is Nothing Then
                        Me.MiscellaneousIncome.Add(CType(entity, MiscellaneousIncomeEntity))
                    End If
                ' PaymentVoucher casts to PaymentVoucherEntity, as does
                ' PaymentVoucherCollectionViaPaymentVoucherDetail. The name, not the type, picks
                ' between them.
                Case "PaymentVoucher"
                    _alreadyFetchedPaymentVoucher = True
                    If Not entity Is Nothing Then
                        Me.PaymentVoucher.Add(CType(entity, PaymentVoucherEntity))
                    End If
                ' PaymentVoucherDetail collects detail entities. It is matched only by this exact
                ' name and not by the longer "Via" name.
                Case "PaymentVoucherDetail"
                    _alreadyFetchedPaymentVoucherDetail = True
                    If Not entity Is Nothing Then
                        Me.PaymentVoucherDetail.Add(CType(entity, PaymentVoucherDetailEntity))
                    End If
                Case "PurchaseCostType"
                    _alreadyFetchedPurchaseCostType = True
                    If Not entity Is Nothing Then
                        Me.PurchaseCostType.Add(CType(entity, PurchaseCostTypeEntity))
                    End If
                ' ReceiptVoucher mirrors the payment side: it shares ReceiptVoucherEntity with
                ' ReceiptVoucherCollectionViaReceiptVoucherDetail but keeps a separate flag.
                Case "ReceiptVoucher"
                    _alreadyFetchedReceiptVoucher = True
                    If Not entity Is Nothing Then
                        Me.ReceiptVoucher.Add(CType(entity, ReceiptVoucherEntity))
                    End If
                Case "ReceiptVoucherDetail"
                    _alreadyFetchedReceiptVoucherDetail = True
                    If Not entity Is Nothing Then
                        Me.ReceiptVoucherDetail.Add(CType(entity, ReceiptVoucherDetailEntity))
                    End If
                ' The Vendor collection receives VendorEntity objects. CurrencyCollectionViaVendor
                ' is a different collection with CurrencyEntity elements.
                Case "Vendor"
                    _alreadyFetchedVendor = True
                    If Not entity Is Nothing Then
                        Me.Vendor.Add(CType(entity, VendorEntity))
                    End If
                ' Four Warehouse branches differ only by trailing underscores and all cast to
                ' WarehouseEntity. A caller must use the exact name for the intended collection.
                Case "Warehouse__"
                    _alreadyFetchedWarehouse__ = True
                    If Not entity Is Nothing Then
                        Me.Warehouse__.Add(CType(entity, WarehouseEntity))
                    End If
                ' "Warehouse___" with three underscores is checked before the bare "Warehouse".
                ' The exact match makes that order irrelevant.
                Case "Warehouse___"
                    _alreadyFetchedWarehouse___ = True
                    If Not entity Is Nothing Then
                        Me.Warehouse___.Add(CType(entity, WarehouseEntity))
                    End If
                ' Only the bare name "Warehouse" reaches this collection. Any underscore variant
                ' goes to one of its siblings.
                Case "Warehouse"
                    _alreadyFetchedWarehouse = True
                    If Not entity Is Nothing Then
                        Me.Warehouse.Add(CType(entity, WarehouseEntity))
                    End If
                ' "Warehouse_" with one underscore completes the four WarehouseEntity collections,
                ' each with its own fetched flag.
                Case "Warehouse_"
                    _alreadyFetchedWarehouse_ = True
                    If Not entity Is Nothing Then
                        Me.Warehouse_.Add(CType(entity, WarehouseEntity))
                    End If
                ' Three branches cast to BankEntity. Each fills its own Bank collection and flag,
                ' chosen by its suffix.
                Case "BankCollectionViaReceiptVoucher"
                    _alreadyFetchedBankCollectionViaReceiptVoucher = True
                    If Not entity Is Nothing Then
                        Me.BankCollectionViaReceiptVoucher.Add(CType(entity, BankEntity))
                    End If
                ' The BankEntity collection named for PaymentVoucher has no connection to the
                ' PaymentVoucher collection itself; only the flag and collection named here
                ' change.
                Case "BankCollectionViaPaymentVoucher"
                    _alreadyFetchedBankCollectionViaPaymentVoucher = True
                    If Not entity Is Nothing Then
                        Me.BankCollectionViaPaymentVoucher.Add(CType(entity, BankEntity))
                    End If
                ' BankCollectionViaBankAccount is distinct from BankAccount, which holds
                ' BankAccountEntity rather than BankEntity.
                Case "BankCollectionViaBankAccount"
                    _alreadyFetchedBankCollectionViaBankAccount = True
                    If Not entity Is Nothing Then
                        Me.BankCollectionViaBankAccount.Add(CType(entity, BankEntity))
                    End If
                ' This branch appends CostCenterEntity objects, not allocation rows, under its own
                ' flag.
                Case "CostCenterCollectionViaCostCenterAllocation"
                    _alreadyFetchedCostCenterCollectionViaCostCenterAllocation = True
                    If Not entity Is Nothing Then
                        Me.CostCenterCollectionViaCostCenterAllocation.Add(CType(entity, CostCenterEntity))
                    End If
                ' Three branches cast to CurrencyEntity, split by the suffix after "Via".
                Case "CurrencyCollectionViaVendor"
                    _alreadyFetchedCurrencyCollectionViaVendor = True
                    If Not entity Is Nothing Then
                        Me.CurrencyCollectionViaVendor.Add(CType(entity, CurrencyEntity))
                    End If
                ' A currency appended here is not added to the vendor or payment voucher currency
                ' collections.
                Case "CurrencyCollectionViaReceiptVoucher"
                    _alreadyFetchedCurrencyCollectionViaReceiptVoucher = True
                    If Not entity Is Nothing Then
                        Me.CurrencyCollectionViaReceiptVoucher.Add(CType(entity, CurrencyEntity))
                    End If
                ' CurrencyCollectionViaPaymentVoucher completes the currency trio. Each collection
                ' is flagged independently.
                Case "CurrencyCollectionViaPaymentVoucher"
                    _alreadyFetchedCurrencyCollectionViaPaymentVoucher = True
                    If Not entity Is Nothing Then
                        Me.CurrencyCollectionViaPaymentVoucher.Add(CType(entity, CurrencyEntity))
                    End If
                ' Five EmployeeDepartment branches differ only by trailing underscores. Their
                ' labels are not in suffix order, which is harmless because matching is exact.
                Case "EmployeeDepartmentCollectionViaEmployee"
                    _alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDepartmentCollectionViaEmployee.Add(CType(entity, EmployeeDepartmentEntity))
                    End If
                ' Three trailing underscores select this collection. Two underscores go to the
                ' branch just below.
                Case "EmployeeDepartmentCollectionViaEmployee___"
                    _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDepartmentCollectionViaEmployee___.Add(CType(entity, EmployeeDepartmentEntity))
                    End If
                Case "EmployeeDepartmentCollectionViaEmployee__"
                    _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDepartmentCollectionViaEmployee__.Add(CType(entity, EmployeeDepartmentEntity))
                    End If
                ' The one-underscore variant appends to its own collection and sets only its own
                ' flag.
                Case "EmployeeDepartmentCollectionViaEmployee_"
                    _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDepartmentCollectionViaEmployee_.Add(CType(entity, EmployeeDepartmentEntity))
                    End If
                ' Four underscores pick the last EmployeeDepartment collection in this run.
                Case "EmployeeDepartmentCollectionViaEmployee____"
                    _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeDepartmentCollectionViaEmployee____.Add(CType(entity, EmployeeDepartmentEntity))
                    End If
                ' Five EmployeeJobTitle branches repeat the underscore scheme with
                ' EmployeeJobTitleEntity, starting here with the one-underscore variant.
                Case "EmployeeJobTitleCollectionViaEmployee_"
                    _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeJobTitleCollectionViaEmployee_.Add(CType(entity, EmployeeJobTitleEntity))
                    End If
                Case "EmployeeJobTitleCollectionViaEmployee"
                    _alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
                    If Not entity Is Nothing Then
                        Me.EmployeeJobTitleCollectionViaEmployee.Add(CType(entity, EmployeeJobTitleEntity))
                    End If
                ' Two underscores route here. Three and four are handled by the neighbouring
                ' branches.
                Case "EmployeeJobTitleCollectionViaEmployee__"
                    _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeJobTitleCollectionViaEmployee__.Add(CType(entity, EmployeeJobTitleEntity))
                    End If
                Case "EmployeeJobTitleCollectionViaEmployee____"
                    _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeJobTitleCollectionViaEmployee____.Add(CType(entity, EmployeeJobTitleEntity))
                    End If
                Case "EmployeeJobTitleCollectionViaEmployee___"
                    _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeJobTitleCollectionViaEmployee___.Add(CType(entity, EmployeeJobTitleEntity))
                    End If
                ' Five EmployeeNationality branches cast to EmployeeNationalityEntity, again told
                ' apart only by underscores.
                Case "EmployeeNationalityCollectionViaEmployee"
                    _alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
                    If Not entity Is Nothing Then
                        Me.EmployeeNationalityCollectionViaEmployee.Add(CType(entity, EmployeeNationalityEntity))
                    End If
                Case "EmployeeNationalityCollectionViaEmployee_"
                    _alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeNationalityCollectionViaEmployee_.Add(CType(entity, EmployeeNationalityEntity))
                    End If
                Case "EmployeeNationalityCollectionViaEmployee__"
                    _alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeNationalityCollectionViaEmployee__.Add(CType(entity, EmployeeNationalityEntity))
                    End If
                ' The four-underscore label appears before the three-underscore one. Both still
                ' match only their exact names.
                Case "EmployeeNationalityCollectionViaEmployee____"
                    _alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeNationalityCollectionViaEmployee____.Add(CType(entity, EmployeeNationalityEntity))
                    End If
                Case "EmployeeNationalityCollectionViaEmployee___"
                    _alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = True
                    If Not entity Is Nothing Then
                        Me.EmployeeNationalityCollectionViaEmployee___.Add(CType(entity, EmployeeNationalityEntity))
                    End If
                ' JournalEntity objects go here, separate from the JournalDetail rows handled
                ' earlier.
                Case "JournalCollectionViaJournalDetail"
                    _alreadyFetchedJournalCollectionViaJournalDetail = True
                    If Not entity Is Nothing Then
                        Me.JournalCollectionViaJournalDetail.Add(CType(entity, JournalEntity))
                    End If
                ' The voucher entities appended here are kept apart from the PaymentVoucher
                ' collection even though both cast to PaymentVoucherEntity.
                Case "PaymentVoucherCollectionViaPaymentVoucherDetail"
                    _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = True
                    If Not entity Is Nothing Then
                        Me.PaymentVoucherCollectionViaPaymentVoucherDetail.Add(CType(entity, PaymentVoucherEntity))
                    End If
                ' ReceiptVoucherEntity objects collected under this name leave the plain
                ' ReceiptVoucher collection untouched.
                Case "ReceiptVoucherCollectionViaReceiptVoucherDetail"
                    _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = True
                    If Not entity Is Nothing Then
                        Me.ReceiptVoucherCollectionViaReceiptVoucherDetail.Add(CType(entity, ReceiptVoucherEntity))
                    End If
                ' The empty branch makes an unknown name a no-op: no flag changes, nothing is
                ' added, and no exception is raised, so the caller gets no sign that the name was
                ' ignored.
                Case Else
            End Select
        End Sub

#End Region


    End Class
End Namespace
