' Sets up the per-instance state of the Account entity used with LLBLGen Pro: one typed collection
' for each related entity set, a single FinalAccount reference, and a pair of fetch flags for
' each. InitClassMembers gives every collection its entity factory. Only the collections that
' relate directly to this entity are told which member on the other side points back to it. After
' every member exists, it runs dependency injection and then the completion hook.
' SetupCustomPropertyHashtables fills the shared dictionaries that map each field name to its own
' custom-property table. DesetupSyncFinalAccount undoes the link to the current FinalAccount and
' clears that reference.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"

		''' <summary>
		''' Builds every relation member in a fixed pattern. Each collection is created with the
		''' factory for its entity type, so items it loads or creates are of that type. Direct
		''' relations then get SetContainingEntityInfo, and both fetch flags start False. Every
		''' collection field is non-Nothing once this returns, while _finalAccount stays Nothing
		''' until something assigns it. To add a relation, copy one block and keep the
		''' back-reference name equal to the member name on the related entity.
		''' </summary>
		Private Sub InitClassMembers()
            ' The factory argument decides which concrete entity the collection instantiates.
            ' Passing another type's factory would fill the collection with the wrong kind of
            ' object.
            _bankAccount = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
            ' Registers this entity as the owner of the collection, along with the name of the
            ' related entity's member that refers back to it. LLBLGen Pro uses that pair to keep
            ' the other side of the relation in step when items are added. A misspelled name
            ' breaks that link.
            _bankAccount.SetContainingEntityInfo(Me, "Account")
            ' Both flags start False, so this collection counts as neither forced to reload nor
            ' already loaded. A fresh Account therefore reads its related rows on first demand
            ' rather than assuming an empty set.
            _alwaysFetchBankAccount = False
            _alreadyFetchedBankAccount = False
            _cashAccount = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
            _cashAccount.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchCashAccount = False
            _alreadyFetchedCashAccount = False
            _costCenterAllocation = New LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterAllocationEntityFactory())
            _costCenterAllocation.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchCostCenterAllocation = False
            _alreadyFetchedCostCenterAllocation = False
            _creditMemoPurpose = New LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CreditMemoPurposeEntityFactory())
            _creditMemoPurpose.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchCreditMemoPurpose = False
            _alreadyFetchedCreditMemoPurpose = False
            _customer = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
            _customer.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchCustomer = False
            _alreadyFetchedCustomer = False
            _debitMemoPurpose = New LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.DebitMemoPurposeEntityFactory())
            _debitMemoPurpose.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchDebitMemoPurpose = False
            _alreadyFetchedDebitMemoPurpose = False
            _defaultAccount = New LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.DefaultAccountEntityFactory())
            _defaultAccount.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchDefaultAccount = False
            _alreadyFetchedDefaultAccount = False
            ' The same Employee entity relates to Account more than once. Each relation gets its
            ' own EmployeeCollection, told apart only by the back-reference name passed next
            ' ("AccountLoan", "AccountSalary", "AccountSocialSecurity", "AccountLeaveAllowance",
            ' "AccountIndemnityAllowance").
            _employeeLoan = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
            ' If two of these Employee collections were given the same name, adding an employee to
            ' one would set the wrong reference on the Employee side.
            _employeeLoan.SetContainingEntityInfo(Me, "AccountLoan")
            _alwaysFetchEmployeeLoan = False
            _alreadyFetchedEmployeeLoan = False
            _employeeSalary = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
            _employeeSalary.SetContainingEntityInfo(Me, "AccountSalary")
            _alwaysFetchEmployeeSalary = False
            _alreadyFetchedEmployeeSalary = False
            _employeeSocialSecurity = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
            _employeeSocialSecurity.SetContainingEntityInfo(Me, "AccountSocialSecurity")
            _alwaysFetchEmployeeSocialSecurity = False
            _alreadyFetchedEmployeeSocialSecurity = False
            _employeeLeaveAllowance = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
            _employeeLeaveAllowance.SetContainingEntityInfo(Me, "AccountLeaveAllowance")
            _alwaysFetchEmployeeLeaveAllowance = False
            _alreadyFetchedEmployeeLeaveAllowance = False
            _employeeIndemnityAllowance = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())
            _employeeIndemnityAllowance.SetContainingEntityInfo(Me, "AccountIndemnityAllowance")
            _alwaysFetchEmployeeIndemnityAllowance = False
            _alreadyFetchedEmployeeIndemnityAllowance = False
            ' From here, the single-relation collections go back to the plain "Account"
            ' back-reference name.
            _employeeAdditionType = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionTypeEntityFactory())
            _employeeAdditionType.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchEmployeeAdditionType = False
            _alreadyFetchedEmployeeAdditionType = False
            _employeeDeductionType = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionTypeEntityFactory())
            _employeeDeductionType.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchEmployeeDeductionType = False
            _alreadyFetchedEmployeeDeductionType = False
            _employeePurpose = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory())
            _employeePurpose.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchEmployeePurpose = False
            _alreadyFetchedEmployeePurpose = False
            _generalLedger = New LORLETO.MelvoLor.DAL.CollectionClasses.GeneralLedgerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.GeneralLedgerEntityFactory())
            _generalLedger.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchGeneralLedger = False
            _alreadyFetchedGeneralLedger = False
            _journalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalDetailEntityFactory())
            _journalDetail.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchJournalDetail = False
            _alreadyFetchedJournalDetail = False
            _miscellaneousExpense = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousExpenseEntityFactory())
            _miscellaneousExpense.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchMiscellaneousExpense = False
            _alreadyFetchedMiscellaneousExpense = False
            _miscellaneousIncome = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousIncomeEntityFactory())
            _miscellaneousIncome.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchMiscellaneousIncome = False
            _alreadyFetchedMiscellaneousIncome = False
            _paymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherEntityFactory())
            _paymentVoucher.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchPaymentVoucher = False
            _alreadyFetchedPaymentVoucher = False
            _paymentVoucherDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherDetailEntityFactory())
            _paymentVoucherDetail.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchPaymentVoucherDetail = False
            _alreadyFetchedPaymentVoucherDetail = False
            _purchaseCostType = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseCostTypeEntityFactory())
            _purchaseCostType.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchPurchaseCostType = False
            _alreadyFetchedPurchaseCostType = False
            _receiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherEntityFactory())
            _receiptVoucher.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchReceiptVoucher = False
            _alreadyFetchedReceiptVoucher = False
            _receiptVoucherDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherDetailEntityFactory())
            _receiptVoucherDetail.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchReceiptVoucherDetail = False
            _alreadyFetchedReceiptVoucherDetail = False
            _vendor = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
            _vendor.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchVendor = False
            _alreadyFetchedVendor = False
            ' Four WarehouseCollection fields relate Warehouse to Account through different
            ' references. The underscore suffixes do not follow their order here: _warehouse__
            ' uses "AccountSalesIncome", _warehouse___ uses "Account", _warehouse uses
            ' "AccountCostOfSales" and _warehouse_ uses "AccountInventoryAssets". When touching
            ' one of them, go by the name string, not by the suffix.
            _warehouse__ = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
            _warehouse__.SetContainingEntityInfo(Me, "AccountSalesIncome")
            _alwaysFetchWarehouse__ = False
            _alreadyFetchedWarehouse__ = False
            _warehouse___ = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
            _warehouse___.SetContainingEntityInfo(Me, "Account")
            _alwaysFetchWarehouse___ = False
            _alreadyFetchedWarehouse___ = False
            _warehouse = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
            _warehouse.SetContainingEntityInfo(Me, "AccountCostOfSales")
            _alwaysFetchWarehouse = False
            _alreadyFetchedWarehouse = False
            _warehouse_ = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
            _warehouse_.SetContainingEntityInfo(Me, "AccountInventoryAssets")
            _alwaysFetchWarehouse_ = False
            _alreadyFetchedWarehouse_ = False
            ' From here on, the collections reach their entities through an intermediate entity,
            ' as their Via names show. Unlike the blocks above, they get no
            ' SetContainingEntityInfo call, so no back-reference name is registered for them. Each
            ' still gets its own factory and its pair of fetch flags set to False.
            _bankCollectionViaReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())
            _alwaysFetchBankCollectionViaReceiptVoucher = False
            _alreadyFetchedBankCollectionViaReceiptVoucher = False
            ' BankCollection appears three times, reached through ReceiptVoucher, PaymentVoucher
            ' and BankAccount. Each route keeps a separate instance and separate flags, so loading
            ' one route never fills the other two.
            _bankCollectionViaPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())
            _alwaysFetchBankCollectionViaPaymentVoucher = False
            _alreadyFetchedBankCollectionViaPaymentVoucher = False
            _bankCollectionViaBankAccount = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())
            _alwaysFetchBankCollectionViaBankAccount = False
            _alreadyFetchedBankCollectionViaBankAccount = False
            _costCenterCollectionViaCostCenterAllocation = New LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterEntityFactory())
            _alwaysFetchCostCenterCollectionViaCostCenterAllocation = False
            _alreadyFetchedCostCenterCollectionViaCostCenterAllocation = False
            ' CurrencyCollection is likewise split by route (Vendor, ReceiptVoucher,
            ' PaymentVoucher), each with its own fetch state.
            _currencyCollectionViaVendor = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaVendor = False
            _alreadyFetchedCurrencyCollectionViaVendor = False
            _currencyCollectionViaReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaReceiptVoucher = False
            _alreadyFetchedCurrencyCollectionViaReceiptVoucher = False
            _currencyCollectionViaPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaPaymentVoucher = False
            _alreadyFetchedCurrencyCollectionViaPaymentVoucher = False
            ' Five EmployeeDepartment collections reached via Employee, one for each Employee
            ' relation above. They are created in the order plain, ___, __, _, ____. The blocks
            ' are independent, so that order has no effect.
            _employeeDepartmentCollectionViaEmployee = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory())
            _alwaysFetchEmployeeDepartmentCollectionViaEmployee = False
            _alreadyFetchedEmployeeDepartmentCollectionViaEmployee = False
            _employeeDepartmentCollectionViaEmployee___ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory())
            _alwaysFetchEmployeeDepartmentCollectionViaEmployee___ = False
            _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = False
            _employeeDepartmentCollectionViaEmployee__ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory())
            _alwaysFetchEmployeeDepartmentCollectionViaEmployee__ = False
            _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = False
            _employeeDepartmentCollectionViaEmployee_ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory())
            _alwaysFetchEmployeeDepartmentCollectionViaEmployee_ = False
            _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = False
            _employeeDepartmentCollectionViaEmployee____ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory())
            _alwaysFetchEmployeeDepartmentCollectionViaEmployee____ = False
            _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = False
            ' The EmployeeJobTitle and EmployeeNationality groups below repeat the same five-way
            ' split through Employee, each again with its own instance and flags.
            _employeeJobTitleCollectionViaEmployee_ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory())
            _alwaysFetchEmployeeJobTitleCollectionViaEmployee_ = False
            _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = False
            _employeeJobTitleCollectionViaEmployee = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory())
            _alwaysFetchEmployeeJobTitleCollectionViaEmployee = False
            _alreadyFetchedEmployeeJobTitleCollectionViaEmployee = False
            _employeeJobTitleCollectionViaEmployee__ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory())
            _alwaysFetchEmployeeJobTitleCollectionViaEmployee__ = False
            _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = False
            _employeeJobTitleCollectionViaEmployee____ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory())
            _alwaysFetchEmployeeJobTitleCollectionViaEmployee____ = False
            _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = False
            _employeeJobTitleCollectionViaEmployee___ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory())
            _alwaysFetchEmployeeJobTitleCollectionViaEmployee___ = False
            _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = False
            _employeeNationalityCollectionViaEmployee = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
            _alwaysFetchEmployeeNationalityCollectionViaEmployee = False
            _alreadyFetchedEmployeeNationalityCollectionViaEmployee = False
            _employeeNationalityCollectionViaEmployee_ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
            _alwaysFetchEmployeeNationalityCollectionViaEmployee_ = False
            _alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = False
            _employeeNationalityCollectionViaEmployee__ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
            _alwaysFetchEmployeeNationalityCollectionViaEmployee__ = False
            _alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = False
            _employeeNationalityCollectionViaEmployee____ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
            _alwaysFetchEmployeeNationalityCollectionViaEmployee____ = False
            _alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = False
            _employeeNationalityCollectionViaEmployee___ = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
            _alwaysFetchEmployeeNationalityCollectionViaEmployee___ = False
            _alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = False
            ' The last three Via collections go through the detail and journal-detail entities
            ' back to their headers. Like the other Via members, they carry no back-reference
            ' name.
            _journalCollectionViaJournalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalEntityFactory())
            _alwaysFetchJournalCollectionViaJournalDetail = False
            _alreadyFetchedJournalCollectionViaJournalDetail = False
            _paymentVoucherCollectionViaPaymentVoucherDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherEntityFactory())
            _alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail = False
            _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = False
            _receiptVoucherCollectionViaReceiptVoucherDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherEntityFactory())
            _alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail = False
            _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = False

            ' FinalAccount is the one many-to-one reference here, a single entity rather than a
            ' collection, so it starts as Nothing instead of as an empty collection.
            _finalAccount = Nothing
            ' Only this single-entity reference carries the flag, and it starts True. In LLBLGen
            ' Pro, a lookup that finds no matching FinalAccount then yields a new, empty entity
            ' rather than Nothing.
            _finalAccountReturnsNewIfNotFound = True
            _alwaysFetchFinalAccount = False
            _alreadyFetchedFinalAccount = False

			' Injection runs only after every member above exists, so anything it sets can rely on
			' the collections being non-Nothing. OnInitClassMembersComplete comes last, so code
			' hooked there sees both the members and the injected values.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#End Region

		''' <summary>Sets up the property value hashtables for the custom property hashtables of this class.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries are Shared, so one set serves all Account instances. Each call
			' replaces both of them, which discards any entries added after an earlier call.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			' The same variable is reused, but each field gets a newly created dictionary before
			' its Add. If one instance were shared, a custom property set for one field would show
			' up on every field.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Custom Property Hashtable Setup
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys are the entity's field names, one Add each. Dictionary.Add throws
			' ArgumentException on a duplicate key, so a name listed twice makes the setup fail.
			' Every field's table starts empty, so a lookup by field name finds an entry but no
			' custom properties until some are added.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntIndent", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrParentAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAlternativeParentAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTotalDebit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTotalCredit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnMain", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnActive", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntAccountType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			' IntFinalAccount is the foreign-key field behind the FinalAccount relation.
			' DesetupSyncFinalAccount resets it by its AccountFieldIndex.
			_fieldsCustomProperties.Add("IntFinalAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnSystemAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSystemAccountType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field, including the bookkeeping ones from here to the end, gets its own empty
			' table in the same way as the fields above.
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub


		''' <summary>Removes sync logic for member which was generated with a call to SyncMember</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SignalRelatedEntityManyToOne on the related entity's collection which can remove it</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncFinalAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Hands the current _finalAccount to the base class so it can detach it. The call
			' passes the handler to remove, the "FinalAccount" property name, the relation keyed
			' on IntFinalAccount, and "Account" as the member name on the FinalAccount side.
			' signalRelatedEntity decides whether that side is told to drop this entity.
			' resetFKFields decides whether the IntFinalAccount field listed in the index array is
			' also reset. A new delegate to OnFinalAccountPropertyChanged still matches the one
			' added earlier, because .NET delegates compare by target and method, so the removal
			' finds it.
			MyBase.PerformDesetupSyncRelatedEntity(_finalAccount, New PropertyChangedEventHandler(AddressOf OnFinalAccountPropertyChanged), "FinalAccount", Relations.FinalAccountEntityUsingIntFinalAccount, True, signalRelatedEntity, "Account", resetFKFields, New Integer() {CInt(AccountFieldIndex.IntFinalAccount)})
			' Cleared only after the base call, because detaching needs the old instance. From
			' here, FinalAccount holds no entity until a new one is assigned.
			_finalAccount = Nothing
		End Sub

	End Class
End Namespace
