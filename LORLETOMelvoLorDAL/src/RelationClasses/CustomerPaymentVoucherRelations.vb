Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: CustomerPaymentVoucher. </summary>
	Public Class CustomerPaymentVoucherRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the CustomerPaymentVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' A new list is built on every call, so a caller may add to or remove from it without
			' affecting later calls. All six entries are m:1 relations in which the voucher holds
			' the foreign key.
			Dim toReturn As System.Collections.Generic.List(Of IEntityRelation) = New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.AccountChequeEntityUsingStrChequeId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and AccountChequeEntity over the m:1 relation they have, using the relation between the fields: AccountCheque.StrChequeId - CustomerPaymentVoucher.StrChequeId</summary>
		Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As IEntityRelation
			Get
				' The getter creates a new relation on every read, so an alias or other option set
				' on the returned object changes only that instance. False marks that the starting
				' entity, the voucher, is not the primary-key side.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountCheque", False)
				' The field pair is always given primary-key field first and foreign-key field
				' second. Swapping them would invert the sides of the relation.
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.StrChequeId)
				' The voucher, which this class belongs to, gets True and the related entity gets
				' False. Every property in this class follows that pattern.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: BankAccount.StrBankAccountId - CustomerPaymentVoucher.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' This has the same shape as the cheque relation. Only the related entity and its
				' key field differ.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.BankAccountFields.StrBankAccountId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: CashAccount.StrCashAccountId - CustomerPaymentVoucher.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: Currency.StrCurrencyId - CustomerPaymentVoucher.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and CustomerEntity over the m:1 relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerPaymentVoucher.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Customer", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerPaymentVoucherEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - CustomerPaymentVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				' Unlike the other relations here, the key pair uses the Int-prefixed
				' IntPaymentTypeId fields on both sides.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerPaymentVoucherFields.IntPaymentTypeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", True)

				Return relation
			End Get
		End Property

#End Region

		''' <summary>Gets the relation to the given sub type entity.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name to get the relation for. </param>
		''' <returns>found relation, or Nothing if not found. </returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' This always returns Nothing, whatever name is passed. Callers get no sub type
			' relation for this entity from this factory.
			Return Nothing

		End Function

		''' <summary>Gets the relation to the super type entity.</summary>
		''' <returns>found relation, or Nothing if not found.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' This always returns Nothing, so callers must handle the lack of a super type
			' relation.
			Return Nothing
		End Function

	End Class
End Namespace
