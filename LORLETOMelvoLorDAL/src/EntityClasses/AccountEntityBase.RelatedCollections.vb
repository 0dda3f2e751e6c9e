' Exposes an account entity's scalar string fields and its related collections as properties. The
' scalar properties read and write entity field slots by numeric index through the base class's
' GetValue and SetValue. Each relation pairs a read-only collection property, which delegates to a
' GetMulti method with False, with two Boolean flags. AlwaysFetch is a plain stored switch, and
' AlreadyFetched empties the cached collection when it is turned from True to False. Several
' relations share a collection type (five EmployeeCollection, four WarehouseCollection, three
' BankCollection), but each keeps its own backing field and flags, so resetting one leaves the
' others' contents intact.
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

		''' <summary>
		''' StrUserName maps to field index 18 of the entity's field set. The getter and setter must
		''' use the same index, or a value written through one would be read back from a different
		''' slot. CType to String passes Nothing through unchanged, so an unset field reads as
		''' Nothing.
		''' </summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(18, True), String)
			End Get
			Set
				SetValue(18, Value, True)
			End Set
		End Property
		''' <summary>
		''' StrTerminalName uses index 19. The three scalar properties here sit at the consecutive
		''' indices 18, 19 and 20. If the field order changes, these literals are what must be
		''' updated, because nothing else ties them to their field.
		''' </summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(19, True), String)
			End Get
			Set
				SetValue(19, Value, True)
			End Set
		End Property
		''' <summary>
		''' StrVer uses index 20. Like the other two, both of its accessors pass True as the final
		''' argument, so all three string fields are read and written the same way.
		''' </summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(20, True), String)
			End Get
			Set
				SetValue(20, Value, True)
			End Set
		End Property

		''' <summary>
		''' The getter keeps no cache of its own and returns whatever GetMultiBankAccount(False)
		''' returns. The property is ReadOnly, so callers change the relation through the returned
		''' collection, never by assigning a new one.
		''' </summary>
		Public Overridable ReadOnly Property BankAccount() As BankAccountCollection
			Get
				Return GetMultiBankAccount(False)
			End Get
		End Property
		''' <summary>
		''' Browsable(False) hides this flag from designer property grids. The setter only stores
		''' the value in _alwaysFetchBankAccount, so changing it neither fetches nor clears anything
		''' at that moment.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set
				_alwaysFetchBankAccount = Value
			End Set
		End Property
		''' <summary>
		''' Setting this flag to False is the way to discard already loaded bank accounts; setting
		''' it to True only marks them as loaded.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set
				' Worked cases: flag True, Value False and _bankAccount present, so Clear runs.
				' Value True, or flag already False, or _bankAccount Nothing, so only the flag is
				' assigned. The IsNot Nothing test keeps Clear from running on a collection that
				' was never created.
				If _alreadyFetchedBankAccount AndAlso Not Value AndAlso _bankAccount IsNot Nothing Then
					_bankAccount.Clear()
				End If
				' The flag is assigned after the clear, so once it reads False the cached
				' collection is already empty.
				_alreadyFetchedBankAccount = Value
			End Set
		End Property

		''' <summary>
		''' CashAccount follows the same getter-plus-two-flags pattern as BankAccount but is backed
		''' by _cashAccount and its own flags.
		''' </summary>
		Public Overridable ReadOnly Property CashAccount() As CashAccountCollection
			Get
				Return GetMultiCashAccount(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set
				_alwaysFetchCashAccount = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set
				' Clearing _cashAccount empties the collection object in place rather than
				' replacing it. Code holding a reference from an earlier CashAccount read sees it
				' become empty.
				If _alreadyFetchedCashAccount AndAlso Not Value AndAlso _cashAccount IsNot Nothing Then
					_cashAccount.Clear()
				End If
				_alreadyFetchedCashAccount = Value
			End Set
		End Property

		''' <summary>
		''' CostCenterAllocation is the direct relation. CostCenterCollectionViaCostCenterAllocation
		''' further down is a separate property with its own fields, so resetting one does not reset
		''' the other.
		''' </summary>
		Public Overridable ReadOnly Property CostCenterAllocation() As CostCenterAllocationCollection
			Get
				Return GetMultiCostCenterAllocation(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCostCenterAllocation() As Boolean
			Get
				Return _alwaysFetchCostCenterAllocation
			End Get
			Set
				_alwaysFetchCostCenterAllocation = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCostCenterAllocation() As Boolean
			Get
				Return _alreadyFetchedCostCenterAllocation
			End Get
			Set
				' Only the True-to-False transition empties _costCenterAllocation. Writing False
				' twice clears once, because the second write finds the flag already False.
				If _alreadyFetchedCostCenterAllocation AndAlso Not Value AndAlso _costCenterAllocation IsNot Nothing Then
					_costCenterAllocation.Clear()
				End If
				_alreadyFetchedCostCenterAllocation = Value
			End Set
		End Property

		''' <summary>
		''' CreditMemoPurpose has its own backing collection and flags, independent of
		''' DebitMemoPurpose below even though the two are declared in the same way.
		''' </summary>
		Public Overridable ReadOnly Property CreditMemoPurpose() As CreditMemoPurposeCollection
			Get
				Return GetMultiCreditMemoPurpose(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCreditMemoPurpose() As Boolean
			Get
				Return _alwaysFetchCreditMemoPurpose
			End Get
			Set
				_alwaysFetchCreditMemoPurpose = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCreditMemoPurpose() As Boolean
			Get
				Return _alreadyFetchedCreditMemoPurpose
			End Get
			Set
				' A reset here empties _creditMemoPurpose only. The debit-memo collection keeps
				' its contents.
				If _alreadyFetchedCreditMemoPurpose AndAlso Not Value AndAlso _creditMemoPurpose IsNot Nothing Then
					_creditMemoPurpose.Clear()
				End If
				_alreadyFetchedCreditMemoPurpose = Value
			End Set
		End Property

		''' <summary>
		''' Customer is returned as a CustomerCollection through GetMultiCustomer(False). Vendor
		''' below is handled by the same pattern with its own fields.
		''' </summary>
		Public Overridable ReadOnly Property Customer() As CustomerCollection
			Get
				Return GetMultiCustomer(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set
				_alwaysFetchCustomer = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set
				' With _alreadyFetchedCustomer False, setting False again skips Clear even if
				' _customer holds items. Entries added while the flag was False survive that
				' write.
				If _alreadyFetchedCustomer AndAlso Not Value AndAlso _customer IsNot Nothing Then
					_customer.Clear()
				End If
				_alreadyFetchedCustomer = Value
			End Set
		End Property

		''' <summary>
		''' DebitMemoPurpose mirrors CreditMemoPurpose, backed by _debitMemoPurpose and its own flag
		''' pair.
		''' </summary>
		Public Overridable ReadOnly Property DebitMemoPurpose() As DebitMemoPurposeCollection
			Get
				Return GetMultiDebitMemoPurpose(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchDebitMemoPurpose() As Boolean
			Get
				Return _alwaysFetchDebitMemoPurpose
			End Get
			Set
				_alwaysFetchDebitMemoPurpose = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedDebitMemoPurpose() As Boolean
			Get
				Return _alreadyFetchedDebitMemoPurpose
			End Get
			Set
				If _alreadyFetchedDebitMemoPurpose AndAlso Not Value AndAlso _debitMemoPurpose IsNot Nothing Then
					_debitMemoPurpose.Clear()
				End If
				_alreadyFetchedDebitMemoPurpose = Value
			End Set
		End Property

		''' <summary>
		''' DefaultAccount is a collection of DefaultAccount rows related to this account, not a
		''' single value, and is read through GetMultiDefaultAccount(False).
		''' </summary>
		Public Overridable ReadOnly Property DefaultAccount() As DefaultAccountCollection
			Get
				Return GetMultiDefaultAccount(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchDefaultAccount() As Boolean
			Get
				Return _alwaysFetchDefaultAccount
			End Get
			Set
				_alwaysFetchDefaultAccount = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedDefaultAccount() As Boolean
			Get
				Return _alreadyFetchedDefaultAccount
			End Get
			Set
				' The clear applies only to _defaultAccount; the flag write that follows happens
				' in every case.
				If _alreadyFetchedDefaultAccount AndAlso Not Value AndAlso _defaultAccount IsNot Nothing Then
					_defaultAccount.Clear()
				End If
				_alreadyFetchedDefaultAccount = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeLoan is the first of five relations that each return an EmployeeCollection. Each
		''' one has its own GetMulti method, backing field and flags, so they are separate lists of
		''' employees even though the element type is the same.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeLoan() As EmployeeCollection
			Get
				Return GetMultiEmployeeLoan(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeLoan() As Boolean
			Get
				Return _alwaysFetchEmployeeLoan
			End Get
			Set
				_alwaysFetchEmployeeLoan = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeLoan() As Boolean
			Get
				Return _alreadyFetchedEmployeeLoan
			End Get
			Set
				' Resetting the loan relation clears _employeeLoan alone. The salary, social
				' security, leave and indemnity employee collections are untouched.
				If _alreadyFetchedEmployeeLoan AndAlso Not Value AndAlso _employeeLoan IsNot Nothing Then
					_employeeLoan.Clear()
				End If
				_alreadyFetchedEmployeeLoan = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeSalary is the second EmployeeCollection relation, backed by _employeeSalary. It
		''' must not be confused with EmployeeLoan, since both return the same type.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalary() As EmployeeCollection
			Get
				Return GetMultiEmployeeSalary(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalary() As Boolean
			Get
				Return _alwaysFetchEmployeeSalary
			End Get
			Set
				_alwaysFetchEmployeeSalary = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalary() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalary
			End Get
			Set
				' Example: after salary employees are loaded and the flag is True, writing False
				' clears _employeeSalary. Writing False a second time does nothing more.
				If _alreadyFetchedEmployeeSalary AndAlso Not Value AndAlso _employeeSalary IsNot Nothing Then
					_employeeSalary.Clear()
				End If
				_alreadyFetchedEmployeeSalary = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeSocialSecurity is the third EmployeeCollection relation and follows the same
		''' flag rules through _employeeSocialSecurity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSocialSecurity() As EmployeeCollection
			Get
				Return GetMultiEmployeeSocialSecurity(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSocialSecurity() As Boolean
			Get
				Return _alwaysFetchEmployeeSocialSecurity
			End Get
			Set
				_alwaysFetchEmployeeSocialSecurity = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSocialSecurity() As Boolean
			Get
				Return _alreadyFetchedEmployeeSocialSecurity
			End Get
			Set
				If _alreadyFetchedEmployeeSocialSecurity AndAlso Not Value AndAlso _employeeSocialSecurity IsNot Nothing Then
					_employeeSocialSecurity.Clear()
				End If
				_alreadyFetchedEmployeeSocialSecurity = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeLeaveAllowance is the fourth EmployeeCollection relation, with its own
		''' _employeeLeaveAllowance cache.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeLeaveAllowance() As EmployeeCollection
			Get
				Return GetMultiEmployeeLeaveAllowance(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeLeaveAllowance() As Boolean
			Get
				Return _alwaysFetchEmployeeLeaveAllowance
			End Get
			Set
				_alwaysFetchEmployeeLeaveAllowance = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeLeaveAllowance() As Boolean
			Get
				Return _alreadyFetchedEmployeeLeaveAllowance
			End Get
			Set
				If _alreadyFetchedEmployeeLeaveAllowance AndAlso Not Value AndAlso _employeeLeaveAllowance IsNot Nothing Then
					_employeeLeaveAllowance.Clear()
				End If
				_alreadyFetchedEmployeeLeaveAllowance = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeIndemnityAllowance is the fifth EmployeeCollection relation. Its flags and
		''' _employeeIndemnityAllowance field are not shared with the other four.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeIndemnityAllowance() As EmployeeCollection
			Get
				Return GetMultiEmployeeIndemnityAllowance(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeIndemnityAllowance() As Boolean
			Get
				Return _alwaysFetchEmployeeIndemnityAllowance
			End Get
			Set
				_alwaysFetchEmployeeIndemnityAllowance = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeIndemnityAllowance() As Boolean
			Get
				Return _alreadyFetchedEmployeeIndemnityAllowance
			End Get
			Set
				If _alreadyFetchedEmployeeIndemnityAllowance AndAlso Not Value AndAlso _employeeIndemnityAllowance IsNot Nothing Then
					_employeeIndemnityAllowance.Clear()
				End If
				_alreadyFetchedEmployeeIndemnityAllowance = Value
			End Set
		End Property

		''' <summary>
		''' EmployeeAdditionType and EmployeeDeductionType below are parallel relations with
		''' distinct collection types and distinct caches.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeAdditionType() As EmployeeAdditionTypeCollection
			Get
				Return GetMultiEmployeeAdditionType(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeAdditionType() As Boolean
			Get
				Return _alwaysFetchEmployeeAdditionType
			End Get
			Set
				_alwaysFetchEmployeeAdditionType = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeAdditionType() As Boolean
			Get
				Return _alreadyFetchedEmployeeAdditionType
			End Get
			Set
				If _alreadyFetchedEmployeeAdditionType AndAlso Not Value AndAlso _employeeAdditionType IsNot Nothing Then
					_employeeAdditionType.Clear()
				End If
				_alreadyFetchedEmployeeAdditionType = Value
			End Set
		End Property

		Public Overridable ReadOnly Property EmployeeDeductionType() As EmployeeDeductionTypeCollection
			Get
				Return GetMultiEmployeeDeductionType(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDeductionType() As Boolean
			Get
				Return _alwaysFetchEmployeeDeductionType
			End Get
			Set
				_alwaysFetchEmployeeDeductionType = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDeductionType() As Boolean
			Get
				Return _alreadyFetchedEmployeeDeductionType
			End Get
			Set
				' Only _employeeDeductionType is emptied here. The addition-type collection keeps
				' its items.
				If _alreadyFetchedEmployeeDeductionType AndAlso Not Value AndAlso _employeeDeductionType IsNot Nothing Then
					_employeeDeductionType.Clear()
				End If
				_alreadyFetchedEmployeeDeductionType = Value
			End Set
		End Property

		''' <summary>
		''' EmployeePurpose is read through GetMultiEmployeePurpose(False) into an
		''' EmployeePurposeCollection.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurpose() As EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurpose(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurpose() As Boolean
			Get
				Return _alwaysFetchEmployeePurpose
			End Get
			Set
				_alwaysFetchEmployeePurpose = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurpose() As Boolean
			Get
				Return _alreadyFetchedEmployeePurpose
			End Get
			Set
				If _alreadyFetchedEmployeePurpose AndAlso Not Value AndAlso _employeePurpose IsNot Nothing Then
					_employeePurpose.Clear()
				End If
				_alreadyFetchedEmployeePurpose = Value
			End Set
		End Property

		''' <summary>
		''' GeneralLedger and JournalDetail below follow the same pattern, each with independent
		''' backing state.
		''' </summary>
		Public Overridable ReadOnly Property GeneralLedger() As GeneralLedgerCollection
			Get
				Return GetMultiGeneralLedger(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchGeneralLedger() As Boolean
			Get
				Return _alwaysFetchGeneralLedger
			End Get
			Set
				_alwaysFetchGeneralLedger = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedGeneralLedger() As Boolean
			Get
				Return _alreadyFetchedGeneralLedger
			End Get
			Set
				' The Nothing check matters when the flag was set True without the collection ever
				' being created. Setting False then only resets the flag.
				If _alreadyFetchedGeneralLedger AndAlso Not Value AndAlso _generalLedger IsNot Nothing Then
					_generalLedger.Clear()
				End If
				_alreadyFetchedGeneralLedger = Value
			End Set
		End Property

		''' <summary>
		''' JournalDetail returns a JournalDetailCollection from GetMultiJournalDetail(False).
		''' </summary>
		Public Overridable ReadOnly Property JournalDetail() As JournalDetailCollection
			Get
				Return GetMultiJournalDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchJournalDetail() As Boolean
			Get
				Return _alwaysFetchJournalDetail
			End Get
			Set
				_alwaysFetchJournalDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedJournalDetail() As Boolean
			Get
				Return _alreadyFetchedJournalDetail
			End Get
			Set
				If _alreadyFetchedJournalDetail AndAlso Not Value AndAlso _journalDetail IsNot Nothing Then
					_journalDetail.Clear()
				End If
				_alreadyFetchedJournalDetail = Value
			End Set
		End Property

		''' <summary>
		''' MiscellaneousExpense and MiscellaneousIncome below are separate relations. Resetting one
		''' leaves the other's cached rows in place.
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousExpense() As MiscellaneousExpenseCollection
			Get
				Return GetMultiMiscellaneousExpense(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousExpense() As Boolean
			Get
				Return _alwaysFetchMiscellaneousExpense
			End Get
			Set
				_alwaysFetchMiscellaneousExpense = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousExpense() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousExpense
			End Get
			Set
				If _alreadyFetchedMiscellaneousExpense AndAlso Not Value AndAlso _miscellaneousExpense IsNot Nothing Then
					_miscellaneousExpense.Clear()
				End If
				_alreadyFetchedMiscellaneousExpense = Value
			End Set
		End Property

		Public Overridable ReadOnly Property MiscellaneousIncome() As MiscellaneousIncomeCollection
			Get
				Return GetMultiMiscellaneousIncome(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousIncome() As Boolean
			Get
				Return _alwaysFetchMiscellaneousIncome
			End Get
			Set
				_alwaysFetchMiscellaneousIncome = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousIncome() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousIncome
			End Get
			Set
				If _alreadyFetchedMiscellaneousIncome AndAlso Not Value AndAlso _miscellaneousIncome IsNot Nothing Then
					_miscellaneousIncome.Clear()
				End If
				_alreadyFetchedMiscellaneousIncome = Value
			End Set
		End Property

		''' <summary>
		''' PaymentVoucher and PaymentVoucherDetail are independent relations. Clearing voucher
		''' headers through this flag does not clear the detail collection, and the reverse also
		''' holds.
		''' </summary>
		Public Overridable ReadOnly Property PaymentVoucher() As PaymentVoucherCollection
			Get
				Return GetMultiPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentVoucher
			End Get
			Set
				_alwaysFetchPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentVoucher
			End Get
			Set
				If _alreadyFetchedPaymentVoucher AndAlso Not Value AndAlso _paymentVoucher IsNot Nothing Then
					_paymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentVoucherDetail() As PaymentVoucherDetailCollection
			Get
				Return GetMultiPaymentVoucherDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucherDetail() As Boolean
			Get
				Return _alwaysFetchPaymentVoucherDetail
			End Get
			Set
				_alwaysFetchPaymentVoucherDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentVoucherDetail
			End Get
			Set
				' Resetting this flag empties _paymentVoucherDetail only, whatever the state of
				' _paymentVoucher.
				If _alreadyFetchedPaymentVoucherDetail AndAlso Not Value AndAlso _paymentVoucherDetail IsNot Nothing Then
					_paymentVoucherDetail.Clear()
				End If
				_alreadyFetchedPaymentVoucherDetail = Value
			End Set
		End Property

		''' <summary>
		''' PurchaseCostType is read through GetMultiPurchaseCostType(False) and has its own flag
		''' pair.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseCostType() As PurchaseCostTypeCollection
			Get
				Return GetMultiPurchaseCostType(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCostType() As Boolean
			Get
				Return _alwaysFetchPurchaseCostType
			End Get
			Set
				_alwaysFetchPurchaseCostType = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCostType() As Boolean
			Get
				Return _alreadyFetchedPurchaseCostType
			End Get
			Set
				If _alreadyFetchedPurchaseCostType AndAlso Not Value AndAlso _purchaseCostType IsNot Nothing Then
					_purchaseCostType.Clear()
				End If
				_alreadyFetchedPurchaseCostType = Value
			End Set
		End Property

		''' <summary>
		''' ReceiptVoucher and ReceiptVoucherDetail mirror the payment voucher pair, each with its
		''' own cache.
		''' </summary>
		Public Overridable ReadOnly Property ReceiptVoucher() As ReceiptVoucherCollection
			Get
				Return GetMultiReceiptVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchReceiptVoucher
			End Get
			Set
				_alwaysFetchReceiptVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedReceiptVoucher
			End Get
			Set
				If _alreadyFetchedReceiptVoucher AndAlso Not Value AndAlso _receiptVoucher IsNot Nothing Then
					_receiptVoucher.Clear()
				End If
				_alreadyFetchedReceiptVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property ReceiptVoucherDetail() As ReceiptVoucherDetailCollection
			Get
				Return GetMultiReceiptVoucherDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchReceiptVoucherDetail() As Boolean
			Get
				Return _alwaysFetchReceiptVoucherDetail
			End Get
			Set
				_alwaysFetchReceiptVoucherDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedReceiptVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedReceiptVoucherDetail
			End Get
			Set
				If _alreadyFetchedReceiptVoucherDetail AndAlso Not Value AndAlso _receiptVoucherDetail IsNot Nothing Then
					_receiptVoucherDetail.Clear()
				End If
				_alreadyFetchedReceiptVoucherDetail = Value
			End Set
		End Property

		''' <summary>
		''' Vendor returns a VendorCollection and follows the same two-flag rules as Customer.
		''' </summary>
		Public Overridable ReadOnly Property Vendor() As VendorCollection
			Get
				Return GetMultiVendor(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor
			End Get
			Set
				_alwaysFetchVendor = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor
			End Get
			Set
				If _alreadyFetchedVendor AndAlso Not Value AndAlso _vendor IsNot Nothing Then
					_vendor.Clear()
				End If
				_alreadyFetchedVendor = Value
			End Set
		End Property

		''' <summary>
		''' Warehouse__ is one of four properties returning a WarehouseCollection, the others being
		''' Warehouse___, Warehouse and Warehouse_. They differ only by trailing underscores, and
		''' each has its own GetMulti method, field and flags. Using the wrong suffix silently reads
		''' a different relation.
		''' </summary>
		Public Overridable ReadOnly Property Warehouse__() As WarehouseCollection
			Get
				Return GetMultiWarehouse__(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse__() As Boolean
			Get
				Return _alwaysFetchWarehouse__
			End Get
			Set
				_alwaysFetchWarehouse__ = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse__() As Boolean
			Get
				Return _alreadyFetchedWarehouse__
			End Get
			Set
				' Only _warehouse__ is cleared. The other three warehouse collections keep their
				' contents.
				If _alreadyFetchedWarehouse__ AndAlso Not Value AndAlso _warehouse__ IsNot Nothing Then
					_warehouse__.Clear()
				End If
				_alreadyFetchedWarehouse__ = Value
			End Set
		End Property

		''' <summary>
		''' Warehouse___ has three trailing underscores and is backed by _warehouse___, distinct
		''' from Warehouse__ above.
		''' </summary>
		Public Overridable ReadOnly Property Warehouse___() As WarehouseCollection
			Get
				Return GetMultiWarehouse___(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse___() As Boolean
			Get
				Return _alwaysFetchWarehouse___
			End Get
			Set
				_alwaysFetchWarehouse___ = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse___() As Boolean
			Get
				Return _alreadyFetchedWarehouse___
			End Get
			Set
				If _alreadyFetchedWarehouse___ AndAlso Not Value AndAlso _warehouse___ IsNot Nothing Then
					_warehouse___.Clear()
				End If
				_alreadyFetchedWarehouse___ = Value
			End Set
		End Property

		''' <summary>
		''' The unsuffixed Warehouse relation, backed by _warehouse and read through
		''' GetMultiWarehouse(False).
		''' </summary>
		Public Overridable ReadOnly Property Warehouse() As WarehouseCollection
			Get
				Return GetMultiWarehouse(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set
				_alwaysFetchWarehouse = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				If _alreadyFetchedWarehouse AndAlso Not Value AndAlso _warehouse IsNot Nothing Then
					_warehouse.Clear()
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property

		''' <summary>
		''' Warehouse_ has one trailing underscore and is the last of the four WarehouseCollection
		''' relations.
		''' </summary>
		Public Overridable ReadOnly Property Warehouse_() As WarehouseCollection
			Get
				Return GetMultiWarehouse_(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse_() As Boolean
			Get
				Return _alwaysFetchWarehouse_
			End Get
			Set
				_alwaysFetchWarehouse_ = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse_() As Boolean
			Get
				Return _alreadyFetchedWarehouse_
			End Get
			Set
				If _alreadyFetchedWarehouse_ AndAlso Not Value AndAlso _warehouse_ IsNot Nothing Then
					_warehouse_.Clear()
				End If
				_alreadyFetchedWarehouse_ = Value
			End Set
		End Property

		''' <summary>
		''' BankCollectionViaReceiptVoucher is one of three relations returning a BankCollection,
		''' reached through receipt vouchers. The other two go through payment vouchers and bank
		''' accounts, and each keeps a separate cache.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaReceiptVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaReceiptVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaReceiptVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaReceiptVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaReceiptVoucher
			End Get
			Set
				' A reset clears the receipt-voucher bank list only. The payment-voucher and
				' bank-account bank lists remain loaded.
				If _alreadyFetchedBankCollectionViaReceiptVoucher AndAlso Not Value AndAlso _bankCollectionViaReceiptVoucher IsNot Nothing Then
					_bankCollectionViaReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaReceiptVoucher = Value
			End Set
		End Property

		''' <summary>
		''' BankCollectionViaPaymentVoucher is backed by _bankCollectionViaPaymentVoucher and is
		''' independent of the receipt-voucher bank list.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaPaymentVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaPaymentVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaPaymentVoucher
			End Get
			Set
				If _alreadyFetchedBankCollectionViaPaymentVoucher AndAlso Not Value AndAlso _bankCollectionViaPaymentVoucher IsNot Nothing Then
					_bankCollectionViaPaymentVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaPaymentVoucher = Value
			End Set
		End Property

		''' <summary>
		''' BankCollectionViaBankAccount is the third BankCollection relation, distinct from the
		''' BankAccount relation near the top of this class.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaBankAccount() As BankCollection
			Get
				Return GetMultiBankCollectionViaBankAccount(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaBankAccount() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaBankAccount
			End Get
			Set
				_alwaysFetchBankCollectionViaBankAccount = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaBankAccount
			End Get
			Set
				If _alreadyFetchedBankCollectionViaBankAccount AndAlso Not Value AndAlso _bankCollectionViaBankAccount IsNot Nothing Then
					_bankCollectionViaBankAccount.Clear()
				End If
				_alreadyFetchedBankCollectionViaBankAccount = Value
			End Set
		End Property

		''' <summary>
		''' CostCenterCollectionViaCostCenterAllocation returns a CostCenterCollection through
		''' GetMultiCostCenterCollectionViaCostCenterAllocation(False), separate from the direct
		''' CostCenterAllocation relation.
		''' </summary>
		Public Overridable ReadOnly Property CostCenterCollectionViaCostCenterAllocation() As CostCenterCollection
			Get
				Return GetMultiCostCenterCollectionViaCostCenterAllocation(False)
			End Get
		End Property
		''' <summary>
		''' The setter only stores the value. Like every AlwaysFetch flag in this class, it has no
		''' side effect when assigned.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCostCenterCollectionViaCostCenterAllocation() As Boolean
			Get
				Return _alwaysFetchCostCenterCollectionViaCostCenterAllocation
			End Get
			Set
				_alwaysFetchCostCenterCollectionViaCostCenterAllocation = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
