Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: BankAccount. </summary>
	Public Class BankAccountRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the BankAccountEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)
			' The first thirteen entries are 1:n relations with BankAccount as the primary-key
			' side. The last two are m:1 relations to Account and Bank. A property left out of
			' this list can still be read directly, but it is missing from the full set.
			toReturn.Add(Me.AccountChequeEntityUsingStrBankAccountId)
			toReturn.Add(Me.BankDepositEntityUsingStrBankAccountId)
			toReturn.Add(Me.BankDepositCashEntityUsingStrBankAccountId)
			toReturn.Add(Me.CustomerPaymentVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.CustomerReceiptVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrBankAccountId)
			toReturn.Add(Me.MiscellaneousPaymentEntityUsingStrBankAccountId)
			toReturn.Add(Me.MiscellaneousRevenueEntityUsingStrBankAccountId)
			toReturn.Add(Me.VendorPaymentVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.VendorReceiptVoucherEntityUsingStrBankAccountId)
			toReturn.Add(Me.WithdrawalEntityUsingStrBankAccountId)
			' From here on BankAccount is the foreign-key side, so its own fields come second in
			' each field pair.
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.BankEntityUsingStrBankId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and AccountChequeEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - AccountCheque.StrBankAccountId</summary>
		Public Overridable ReadOnly Property AccountChequeEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Every 1:n relation in this class joins on StrBankAccountId in both tables, and
				' True marks BankAccount as the primary-key side. Each read builds a new object,
				' so changing a returned relation does not affect later reads.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AccountCheque", True)
				' The primary-key field comes first and the foreign-key field second, the same
				' order used by every relation in this class.
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, AccountChequeFields.StrBankAccountId)
				' True goes with BankAccount, the entity this class describes, and False with the
				' related entity.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AccountChequeEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and BankDepositEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - BankDeposit.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankDepositEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' BankDeposit and BankDepositCash are separate entities, each with its own
				' StrBankAccountId column, so each needs its own relation.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDeposit", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, BankDepositFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankDepositEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and BankDepositCashEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - BankDepositCash.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankDepositCashEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This relation is separate from BankDeposit; a join through one does not reach
				' rows of the other.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDepositCash", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, BankDepositCashFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankDepositCashEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and CustomerPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - CustomerPaymentVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Customer payment and receipt vouchers are distinct entities, each joined to the
				' account through its own StrBankAccountId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerPaymentVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, CustomerPaymentVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerPaymentVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and CustomerReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - CustomerReceiptVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This is the receipt counterpart of the customer payment voucher relation and has
				' the same shape.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReceiptVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, CustomerReceiptVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerReceiptVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and EmployeePaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - EmployeePaymentVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Employee payment and receipt vouchers each get their own relation, just as the
				' customer and vendor vouchers do.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeePaymentVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, EmployeePaymentVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("EmployeePaymentVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and EmployeeReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - EmployeeReceiptVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This is the receipt counterpart of the employee payment voucher relation.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeReceiptVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, EmployeeReceiptVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and EmployeeSalaryDetailEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - EmployeeSalaryDetail.StrBankAccountId</summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' The bank account is carried by salary detail rows, so this join reaches
				' individual detail lines.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSalaryDetail", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, EmployeeSalaryDetailFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("EmployeeSalaryDetailEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and MiscellaneousPaymentEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - MiscellaneousPayment.StrBankAccountId</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Miscellaneous payments and revenues are separate entities, each joined through
				' its own StrBankAccountId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousPayment", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, MiscellaneousPaymentFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("MiscellaneousPaymentEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and MiscellaneousRevenueEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - MiscellaneousRevenue.StrBankAccountId</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This is the revenue counterpart of the miscellaneous payment relation.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousRevenue", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, MiscellaneousRevenueFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("MiscellaneousRevenueEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - VendorPaymentVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Vendor payment and receipt vouchers follow the same pattern as the customer and
				' employee vouchers.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorPaymentVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, VendorPaymentVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("VendorPaymentVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and VendorReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - VendorReceiptVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property VendorReceiptVoucherEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This is the receipt counterpart of the vendor payment voucher relation.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorReceiptVoucher", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, VendorReceiptVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("VendorReceiptVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and WithdrawalEntity over the 1:n relation they have, using the relation between the fields: BankAccount.StrBankAccountId - Withdrawal.StrBankAccountId</summary>
		Public Overridable ReadOnly Property WithdrawalEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This is the last 1:n relation; withdrawals point back to the account through
				' StrBankAccountId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Withdrawal", True)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, WithdrawalFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: BankAccount.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False because BankAccount holds the foreign key StrAccountId, and each bank
				' account row refers to one Account row through it.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' Account's key comes first because it is the primary-key side, even though the
				' relation starts from BankAccount.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, BankAccountFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BankAccountEntity and BankEntity over the m:1 relation they have, using the relation between the fields: BankAccount.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				' This has the same shape as the Account relation but joins over StrBankId, so
				' many bank accounts can refer to one Bank.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Bank", False)
				relation.AddEntityFieldPair(BankFields.StrBankId, BankAccountFields.StrBankId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankEntity", False)
				' True stays with BankAccount even on the foreign-key side, because the flag
				' follows the entity this class describes, not the key side.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", True)
				Return relation
			End Get
		End Property

#End Region

		''' <summary>Returns an IEntityRelation object which represents the relation with the sub type entity with the name passed in over a PK-FK relation. If not found, it will return Nothing.</summary>
		''' <param name="subTypeEntityName">The sub type entity name for which the relation object has to be created.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' BankAccount has no subtypes, so every name, including Nothing, yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation object which represents the relation with the super type entity it has, over a PK-FK relation. If not found, it will return Nothing.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because BankAccount has no supertype.
			Return Nothing
		End Function

	End Class
End Namespace
