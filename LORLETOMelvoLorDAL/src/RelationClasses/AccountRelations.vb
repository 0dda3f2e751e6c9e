Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Account. </summary>
	Public Class AccountRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new list with all relations of the entity Account</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Builds a fresh list on every call, with a fresh relation object per entry. A caller
			' may add to it, remove from it or alter an entry without changing what any other
			' caller receives. A property that is not added here is left out of the list, even
			' though it still works when read directly.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)

			' Each entry is read through Me, so a derived class that overrides one of these
			' Overridable properties has its own relation returned here as well. Account is the
			' primary-key side of every entry from here through the Warehouse ones.
			toReturn.Add(Me.BankAccountEntityUsingStrAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrAccountId)
			toReturn.Add(Me.CostCenterAllocationEntityUsingStrAccountId)
			toReturn.Add(Me.CreditMemoPurposeEntityUsingStrAccountId)
			toReturn.Add(Me.CustomerEntityUsingStrAccountId)
			toReturn.Add(Me.DebitMemoPurposeEntityUsingStrAccountId)
			toReturn.Add(Me.DefaultAccountEntityUsingStrAccountId)
			' Employee appears five times, once for each of its account columns. All five join on
			' Account.StrAccountId, so a query that uses more than one of them joins the same
			' entity more than once and needs an alias for each copy.
			toReturn.Add(Me.EmployeeEntityUsingStrLoanAccountId)
			toReturn.Add(Me.EmployeeEntityUsingStrSalaryAccountId)
			toReturn.Add(Me.EmployeeEntityUsingStrSocialSecurityAccountId)
			toReturn.Add(Me.EmployeeEntityUsingStrLeaveAllowanceAccountId)
			toReturn.Add(Me.EmployeeEntityUsingStrIndemnityAllowanceAccountId)
			toReturn.Add(Me.EmployeeAdditionTypeEntityUsingStrAccountId)
			toReturn.Add(Me.EmployeeDeductionTypeEntityUsingStrAccountId)
			toReturn.Add(Me.EmployeePurposeEntityUsingStrAccountId)
			toReturn.Add(Me.GeneralLedgerEntityUsingStrAccountId)
			toReturn.Add(Me.JournalDetailEntityUsingStrAccountId)
			toReturn.Add(Me.MiscellaneousExpenseEntityUsingStrAccountId)
			toReturn.Add(Me.MiscellaneousIncomeEntityUsingStrAccountId)
			toReturn.Add(Me.PaymentVoucherEntityUsingStrAccountId)
			toReturn.Add(Me.PaymentVoucherDetailEntityUsingStrAccountId)
			toReturn.Add(Me.PurchaseCostTypeEntityUsingStrAccountId)
			toReturn.Add(Me.ReceiptVoucherEntityUsingStrAccountId)
			toReturn.Add(Me.ReceiptVoucherDetailEntityUsingStrAccountId)
			toReturn.Add(Me.VendorEntityUsingStrAccountId)
			' Warehouse appears four times, once per account column, with the same aliasing need
			' as the Employee entries.
			toReturn.Add(Me.WarehouseEntityUsingStrSalesIncomeAccountId)
			toReturn.Add(Me.WarehouseEntityUsingStrSalesReturnAccountId)
			toReturn.Add(Me.WarehouseEntityUsingStrCostOfSalesAccountId)
			toReturn.Add(Me.WarehouseEntityUsingStrInventoryAssetsAccountId)
			' The only entry where Account is the foreign-key side, pointing through
			' IntFinalAccount at a single final account.
			toReturn.Add(Me.FinalAccountEntityUsingIntFinalAccount)
		
			' Always returns 30 relations, never an empty list.
			return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between Account and BankAccount over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - BankAccount.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The third argument is True because Account, the entity this relation starts
				' from, is the primary-key side. Every one-to-many property below follows the same
				' pattern. A new EntityRelation is built on each read, so a caller may change the
				' returned object without affecting later reads or other callers.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankAccount", True)
				' Account.StrAccountId is the primary-key field and goes first; the foreign-key
				' column on the other entity goes second. Every one-to-many pair in this class
				' keeps that order.
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, BankAccountFields.StrAccountId)
				' Account is passed True here and again in the final-account relation, where it
				' sits on the foreign-key side. The flag therefore marks the start entity rather
				' than the key side.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and CashAccount over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - CashAccount.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CashAccount", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, CashAccountFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and CostCenterAllocation over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - CostCenterAllocation.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property CostCenterAllocationEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CostCenterAllocation", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, CostCenterAllocationFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterAllocationEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and CreditMemoPurpose over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - CreditMemoPurpose.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property CreditMemoPurposeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CreditMemoPurpose", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, CreditMemoPurposeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Customer over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Customer.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Customer", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, CustomerFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and DebitMemoPurpose over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - DebitMemoPurpose.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property DebitMemoPurposeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "DebitMemoPurpose", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, DebitMemoPurposeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and DefaultAccount over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - DefaultAccount.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property DefaultAccountEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' DefaultAccount rows refer to an account by StrAccountId like the other
				' one-to-many relations, so the usual key-pair order applies here too.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "DefaultAccount", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, DefaultAccountFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DefaultAccountEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Employee over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Employee.StrLoanAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrLoanAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Five relations reach Employee, so each one carries its own mapped name built
				' from its column. This one is "EmployeeLoan". The names must stay distinct from
				' one another, or the relations could not be told apart.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeLoan", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrLoanAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Employee over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Employee.StrSalaryAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSalaryAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The salary column gets "EmployeeSalary", distinct from the other four Employee
				' names.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSalary", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrSalaryAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Employee over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Employee.StrSocialSecurityAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSocialSecurityAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The social security column gets "EmployeeSocialSecurity".
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSocialSecurity", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrSocialSecurityAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Employee over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Employee.StrLeaveAllowanceAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrLeaveAllowanceAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The leave allowance column gets "EmployeeLeaveAllowance".
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeLeaveAllowance", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrLeaveAllowanceAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Employee over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Employee.StrIndemnityAllowanceAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrIndemnityAllowanceAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The indemnity allowance column gets "EmployeeIndemnityAllowance".
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeIndemnityAllowance", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrIndemnityAllowanceAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and EmployeeAdditionType over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - EmployeeAdditionType.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeAdditionTypeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeAdditionType", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeAdditionTypeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionTypeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and EmployeeDeductionType over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - EmployeeDeductionType.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDeductionTypeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeDeductionType", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeDeductionTypeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionTypeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and EmployeePurpose over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - EmployeePurpose.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurposeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeePurpose", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, EmployeePurposeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and GeneralLedger over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - GeneralLedger.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property GeneralLedgerEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Ledger rows join on the same Account.StrAccountId as the journal and voucher
				' relations. Using several of these relations in one query joins each entity once.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "GeneralLedger", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, GeneralLedgerFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("GeneralLedgerEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and JournalDetail over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - JournalDetail.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property JournalDetailEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "JournalDetail", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, JournalDetailFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("JournalDetailEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and MiscellaneousExpense over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - MiscellaneousExpense.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousExpenseEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousExpense", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, MiscellaneousExpenseFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousExpenseEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and MiscellaneousIncome over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - MiscellaneousIncome.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousIncomeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousIncome", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, MiscellaneousIncomeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousIncomeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and PaymentVoucher over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - PaymentVoucher.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property PaymentVoucherEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PaymentVoucher", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, PaymentVoucherFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and PaymentVoucherDetail over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - PaymentVoucherDetail.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property PaymentVoucherDetailEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PaymentVoucherDetail", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, PaymentVoucherDetailFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherDetailEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and PurchaseCostType over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - PurchaseCostType.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property PurchaseCostTypeEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseCostType", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, PurchaseCostTypeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostTypeEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and ReceiptVoucher over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - ReceiptVoucher.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property ReceiptVoucherEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "ReceiptVoucher", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, ReceiptVoucherFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and ReceiptVoucherDetail over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - ReceiptVoucherDetail.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property ReceiptVoucherDetailEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "ReceiptVoucherDetail", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, ReceiptVoucherDetailFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherDetailEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Vendor over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Vendor.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Vendor", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, VendorFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Warehouse over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Warehouse.StrSalesIncomeAccountId
		''' </summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrSalesIncomeAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The four Warehouse relations differ only by trailing underscores in their mapped
				' names, and the count does not follow declaration order. Cost of sales has none,
				' inventory assets one, sales income two and sales return three. Check the column
				' before reusing or renaming one of these names.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Warehouse__", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrSalesIncomeAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Warehouse over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Warehouse.StrSalesReturnAccountId
		''' </summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrSalesReturnAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Three underscores mark the sales return column. Keep this name distinct from the
				' other three Warehouse relations.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Warehouse___", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrSalesReturnAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Warehouse over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Warehouse.StrCostOfSalesAccountId
		''' </summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrCostOfSalesAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The bare name "Warehouse" belongs to the cost of sales column, not to the first
				' Warehouse property declared.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Warehouse", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrCostOfSalesAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and Warehouse over the 1:n relation they have, using the relation between the fields:
		''' Account.StrAccountId - Warehouse.StrInventoryAssetsAccountId
		''' </summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrInventoryAssetsAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One underscore marks the inventory assets column.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Warehouse_", True)
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, WarehouseFields.StrInventoryAssetsAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Account and FinalAccount over the m:1 relation they have, using the relation between the fields:
		''' Account.IntFinalAccount - FinalAccount.IntFinalAccountId
		''' </summary>
		Public Overridable ReadOnly Property FinalAccountEntityUsingIntFinalAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is the only many-to-one relation in the class. Account holds the foreign
				' key IntFinalAccount, so many accounts can point at one final account. The third
				' argument is False because Account, the start entity, sits on the foreign-key
				' side this time.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "FinalAccount", False)
				' Pairs always list the primary-key field first and the foreign-key field second.
				' So FinalAccount's IntFinalAccountId comes first here, even though Account is the
				' entity the relation starts from. This is the reverse of every pair in the
				' one-to-many properties above. Keep this order if the fields are changed.
				toReturn.AddEntityFieldPair(FinalAccountFields.IntFinalAccountId, AccountFields.IntFinalAccount)
				' FinalAccount gets False and Account gets True, just as Account gets True in
				' every one-to-many property where it is the primary-key side. The flag therefore
				' follows Account as the start entity, not whichever entity holds the key.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FinalAccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", True)
				return toReturn
			End Get
		End Property

		''' <summary>
		''' Always returns Nothing, whatever name is passed, including Nothing or an empty string.
		''' Callers must treat Nothing as meaning there is no subtype relation to join.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Always returns Nothing, so there is never a supertype relation to add when fetching
		''' Account.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
#End Region

	End Class
End Namespace
