' Describes the seven ORM relations from an EmployeePaymentVoucher to the rows it refers to: a
' cheque, a bank account, a cash account, a currency, an employee, a purpose and a payment type.
' Every relation is ManyToOne with the voucher as the foreign-key side. Each getter constructs a
' new EntityRelation, pairs the target's key with the voucher's field of the same name, and sets
' inheritance info for both ends from InheritanceInfoProviderSingleton. GetAllRelations returns
' all seven in one list, and the subtype and supertype lookups return Nothing.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeePaymentVoucher. 
	' </summary>
	Public Class EmployeePaymentVoucherRelations
		''' <summary>
		''' The list follows the order of the Add calls, with AccountCheque first and PaymentType
		''' last. Any caller that reads it by position depends on that order, and each call yields a
		''' new list and new relation objects.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.AccountChequeEntityUsingStrChequeId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeePurposeEntityUsingStrEmployeePurposeId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False goes with ManyToOne: the voucher holds StrChequeId and AccountCheque holds
				' the key.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AccountCheque", False))
				' The key field comes first: an AccountCheque whose StrChequeId is "C9" matches
				' the vouchers whose StrChequeId is "C9".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", False)
				' The voucher, as the entity this class serves, gets True, while
				' AccountChequeEntity above gets False.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The bank account, cash account and cheque relations are independent, each on a
				' different voucher field; nothing in this class links or excludes them.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BankAccount", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.BankAccountFields.StrBankAccountId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CashAccount", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Uses the same CurrencyFields.StrCurrencyId key as EmployeeDeductionRelations and
				' EmployeeBenefitsCalculationRelations, each paired with its own entity's
				' StrCurrencyId.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' By the ManyToOne type, each voucher resolves to at most one Employee through
				' StrEmployeeId, while one employee may have many vouchers.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property EmployeePurposeEntityUsingStrEmployeePurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "EmployeePurpose", False))
				' A voucher whose StrEmployeePurposeId is "P2" joins to the EmployeePurpose whose
				' StrEmployeePurposeId is "P2".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeePurposeFields.StrEmployeePurposeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.StrEmployeePurposeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "PaymentType", False))
				' This pair joins on IntPaymentTypeId: PaymentType 2 matches the vouchers whose
				' IntPaymentTypeId is 2.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeePaymentVoucherFields.IntPaymentTypeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
				' EmployeePaymentVoucherEntity gets True here, as it does in each of the seven
				' getters.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for every subtype name, and GetSuperTypeRelation also returns Nothing,
		''' so no inheritance relation is reported for the voucher.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
