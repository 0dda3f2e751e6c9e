' Declares the state of an abstract, serializable entity base: two type-wide dictionaries of
' string values, then instance fields that each hold a typed collection declared WithEvents, each
' paired with a Boolean flag of matching name, and finally a run of standalone flags. The class is
' Partial and MustInherit, so it is usable only through a derived class, and other Partial
' declarations of the same name can add the members that read these fields. No method is declared
' here, so nothing here assigns a field or requires an order of calls; collection fields start as
' Nothing and flags as False.
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the AccountEntity class.
	''' </summary>
	<Global.System.Serializable()> _
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Shared, so one dictionary serves every instance of this class and of every derived
		''' class; as a static field it is also not written out when an instance is serialized
		''' through the Serializable attribute.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' The outer key selects an inner dictionary of string pairs, giving one set of pairs per
		''' key; like the dictionary above it is shared across all instances rather than held per
		''' entity.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		''' <summary>
		''' WithEvents lets members of this class attach handlers to this collection's events
		''' through Handles clauses; reassigning the field moves those handlers to the new
		''' collection, and while the field is Nothing no handler fires.
		''' </summary>
		Private WithEvents _bankAccount As BankAccountCollection
		''' <summary>
		''' Each collection field is immediately followed by a Boolean flag whose name matches it,
		''' and as an unassigned field the flag starts as False.
		''' </summary>
		Private _alwaysFetchBankAccount As Boolean
		Private WithEvents _cashAccount As CashAccountCollection
		Private _alwaysFetchCashAccount As Boolean
		Private WithEvents _costCenterAllocation As CostCenterAllocationCollection
		Private _alwaysFetchCostCenterAllocation As Boolean
		Private WithEvents _creditMemoPurpose As CreditMemoPurposeCollection
		Private _alwaysFetchCreditMemoPurpose As Boolean
		Private WithEvents _customer As CustomerCollection
		Private _alwaysFetchCustomer As Boolean
		Private WithEvents _debitMemoPurpose As DebitMemoPurposeCollection
		Private _alwaysFetchDebitMemoPurpose As Boolean
		Private WithEvents _defaultAccount As DefaultAccountCollection
		Private _alwaysFetchDefaultAccount As Boolean
		''' <summary>
		''' The next five fields all have the EmployeeCollection type yet are separate fields, each
		''' with its own flag, so one cannot stand in for another.
		''' </summary>
		Private WithEvents _employeeLoan As EmployeeCollection
		Private _alwaysFetchEmployeeLoan As Boolean
		Private WithEvents _employeeSalary As EmployeeCollection
		Private _alwaysFetchEmployeeSalary As Boolean
		Private WithEvents _employeeSocialSecurity As EmployeeCollection
		Private _alwaysFetchEmployeeSocialSecurity As Boolean
		Private WithEvents _employeeLeaveAllowance As EmployeeCollection
		Private _alwaysFetchEmployeeLeaveAllowance As Boolean
		Private WithEvents _employeeIndemnityAllowance As EmployeeCollection
		Private _alwaysFetchEmployeeIndemnityAllowance As Boolean
		Private WithEvents _employeeAdditionType As EmployeeAdditionTypeCollection
		Private _alwaysFetchEmployeeAdditionType As Boolean
		Private WithEvents _employeeDeductionType As EmployeeDeductionTypeCollection
		Private _alwaysFetchEmployeeDeductionType As Boolean
		Private WithEvents _employeePurpose As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurpose As Boolean
		Private WithEvents _generalLedger As GeneralLedgerCollection
		Private _alwaysFetchGeneralLedger As Boolean
		Private WithEvents _journalDetail As JournalDetailCollection
		Private _alwaysFetchJournalDetail As Boolean
		Private WithEvents _miscellaneousExpense As MiscellaneousExpenseCollection
		Private _alwaysFetchMiscellaneousExpense As Boolean
		Private WithEvents _miscellaneousIncome As MiscellaneousIncomeCollection
		Private _alwaysFetchMiscellaneousIncome As Boolean
		Private WithEvents _paymentVoucher As PaymentVoucherCollection
		Private _alwaysFetchPaymentVoucher As Boolean
		Private WithEvents _paymentVoucherDetail As PaymentVoucherDetailCollection
		Private _alwaysFetchPaymentVoucherDetail As Boolean
		Private WithEvents _purchaseCostType As PurchaseCostTypeCollection
		Private _alwaysFetchPurchaseCostType As Boolean
		Private WithEvents _receiptVoucher As ReceiptVoucherCollection
		Private _alwaysFetchReceiptVoucher As Boolean
		Private WithEvents _receiptVoucherDetail As ReceiptVoucherDetailCollection
		Private _alwaysFetchReceiptVoucherDetail As Boolean
		Private WithEvents _vendor As VendorCollection
		Private _alwaysFetchVendor As Boolean
		''' <summary>
		''' These four WarehouseCollection fields differ only by their trailing underscores; each is
		''' distinct and keeps its own paired flag, so renaming one must keep the pairing intact.
		''' </summary>
		Private WithEvents _warehouse__ As WarehouseCollection
		Private _alwaysFetchWarehouse__ As Boolean
		Private WithEvents _warehouse___ As WarehouseCollection
		Private _alwaysFetchWarehouse___ As Boolean
		Private WithEvents _warehouse As WarehouseCollection
		Private _alwaysFetchWarehouse As Boolean
		Private WithEvents _warehouse_ As WarehouseCollection
		Private _alwaysFetchWarehouse_ As Boolean
		''' <summary>
		''' Three BankCollection fields follow, again separate fields of one type, each with its own
		''' flag.
		''' </summary>
		Private WithEvents _bankCollectionViaReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaReceiptVoucher As Boolean
		Private WithEvents _bankCollectionViaPaymentVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaPaymentVoucher As Boolean
		Private WithEvents _bankCollectionViaBankAccount As BankCollection
		Private _alwaysFetchBankCollectionViaBankAccount As Boolean
		Private WithEvents _costCenterCollectionViaCostCenterAllocation As CostCenterCollection
		Private _alwaysFetchCostCenterCollectionViaCostCenterAllocation As Boolean
		Private WithEvents _currencyCollectionViaVendor As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaVendor As Boolean
		''' <summary>
		''' From here to the end of the region each declaration is a Boolean flag standing alone,
		''' with no collection field declared beside it, and each starts as False.
		''' </summary>
		Private _alwaysFetchCurrencyCollectionViaReceiptVoucher As Boolean
		Private _alwaysFetchCurrencyCollectionViaPaymentVoucher As Boolean
		''' <summary>
		''' Names in this group differ only in their count of trailing underscores, so each must be
		''' matched character for character wherever it is referenced.
		''' </summary>
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee As Boolean
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee___ As Boolean
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee__ As Boolean
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee_ As Boolean
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee____ As Boolean
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee_ As Boolean
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee As Boolean
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee__ As Boolean
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee____ As Boolean
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee___ As Boolean
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee As Boolean
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee_ As Boolean
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee__ As Boolean
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee____ As Boolean
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee___ As Boolean
		Private _alwaysFetchJournalCollectionViaJournalDetail As Boolean
		Private _alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail As Boolean
		Private _alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail As Boolean
#End Region

	End Class
End Namespace
