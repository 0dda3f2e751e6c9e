Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: EmployeeReceiptVoucher. </summary>
	Public Class EmployeeReceiptVoucherRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Gets all relations of the EmployeeReceiptVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds fresh relation objects on each call, so the returned list can be changed
			' freely. Every relation here is m:1, with EmployeeReceiptVoucher on the foreign key
			' side.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.BankEntityUsingStrBankId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeePurposeEntityUsingStrEmployeePurposeId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and BankEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				' False because EmployeeReceiptVoucher, the start entity, is the foreign key side.
				' The same holds for every relation in this class.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Bank", False)

				' The Bank key is listed first because each pair is primary key field then foreign
				' key field, even though the voucher starts the relation.
				relation.AddEntityFieldPair(BankFields.StrBankId, EmployeeReceiptVoucherFields.StrBankId)
				' Only the voucher, the entity this class belongs to, gets True. This matches the
				' start entity pattern used in EmployeePurposeRelations.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrBankAccountId - BankAccount.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)

				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, EmployeeReceiptVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrCashAccountId - CashAccount.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' A voucher has both a bank account relation and a cash account relation. Each one
				' is joined separately on its own field.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)

				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, EmployeeReceiptVoucherFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrCurrencyId - Currency.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)

				relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeReceiptVoucherFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and EmployeeEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrEmployeeId - Employee.StrEmployeeId</summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Employee", False)

				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeReceiptVoucherFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and EmployeePurposeEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.StrEmployeePurposeId - EmployeePurpose.StrEmployeePurposeId</summary>
		Public Overridable ReadOnly Property EmployeePurposeEntityUsingStrEmployeePurposeId() As IEntityRelation
			Get
				' This is the reverse of
				' EmployeePurposeRelations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId.
				' The field pair is the same, but the start entity flag and the inheritance flags
				' are swapped.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "EmployeePurpose", False)

				' Keep this pair in step with the one in EmployeePurposeRelations. If the key
				' field changes there, it must change here too.
				relation.AddEntityFieldPair(EmployeePurposeFields.StrEmployeePurposeId, EmployeeReceiptVoucherFields.StrEmployeePurposeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeReceiptVoucherEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: EmployeeReceiptVoucher.IntPaymentTypeId - PaymentType.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)

				' Unlike the other relations, which join on string ids, this one joins on an
				' integer id, so both fields must keep matching types.
				relation.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, EmployeeReceiptVoucherFields.IntPaymentTypeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Gets the relation between the actual entity and the super type of its inheritance chain.</summary>
		''' <returns>Null as relation between a not-in-a-hierarchy-entity and its hierarchy super type object.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' EmployeeReceiptVoucher is not in an inheritance hierarchy, so there is no super type
			' relation to return. Callers must handle Nothing.
			Return Nothing
		End Function

		''' <summary>Gets the relation between the actual entity and the underlying subtype for the inheritance chain.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		''' <returns>Null as relation between a not-in-a-hierarchy-entity and its underlying hierarchy subtype objects.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The argument is ignored and Nothing is always returned, because the entity has no
			' sub types.
			Return Nothing
		End Function

	End Class
End Namespace
