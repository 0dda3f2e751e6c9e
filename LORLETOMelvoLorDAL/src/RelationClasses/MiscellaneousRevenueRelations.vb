Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousRevenue. </summary>
	Public Class MiscellaneousRevenueRelations
		''' <summary>Returns all IEntityRelation objects, relating the entity to other entities in the system.</summary>
		''' <returns>List of IEntityRelations</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list is built on every call, so callers may add to or reorder it without
			' affecting other callers. A relation property added below is only returned here once
			' it is also added to this list.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId)
			toReturn.Add(Me.BankEntityUsingStrBankId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			Return toReturn
		End Function

#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and MiscellaneousRevenueDetailEntity over the 1:n relation they have, using the relation between the fields: MiscellaneousRevenue.StrMiscellaneousRevenueId - MiscellaneousRevenueDetail.StrMiscellaneousRevenueId</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId() As IEntityRelation
			Get
				' The third argument is True because MiscellaneousRevenue, the start entity, is
				' the primary-key side of this one-to-many link: one revenue row can own many
				' detail rows.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousRevenueDetail", True)
				' The primary-key field always comes first and the foreign-key field second,
				' whatever direction the relation is read in.
				toReturn.AddEntityFieldPair(MiscellaneousRevenueFields.StrMiscellaneousRevenueId, MiscellaneousRevenueDetailFields.StrMiscellaneousRevenueId)

				' The Boolean is True for the entity this class describes and False for the
				' related one, in every relation shown. The entity name strings have to match the
				' entity names exactly.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueDetailEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and BankEntity over the m:1 relation they have, using the relation between the fields: MiscellaneousRevenue.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				' False because here MiscellaneousRevenue is the foreign-key side: many revenue
				' rows can point at one bank.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Bank", False)
				' Bank's key is passed first even though the relation starts from
				' MiscellaneousRevenue, because the pair is always primary key, then foreign key.
				toReturn.AddEntityFieldPair(BankFields.StrBankId, MiscellaneousRevenueFields.StrBankId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: MiscellaneousRevenue.StrBankAccountId - BankAccount.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)
				toReturn.AddEntityFieldPair(BankAccountFields.StrBankAccountId, MiscellaneousRevenueFields.StrBankAccountId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: MiscellaneousRevenue.StrCashAccountId - CashAccount.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)
				toReturn.AddEntityFieldPair(CashAccountFields.StrCashAccountId, MiscellaneousRevenueFields.StrCashAccountId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: MiscellaneousRevenue.StrCurrencyId - Currency.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)
				toReturn.AddEntityFieldPair(CurrencyFields.StrCurrencyId, MiscellaneousRevenueFields.StrCurrencyId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between MiscellaneousRevenueEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: MiscellaneousRevenue.IntPaymentTypeId - PaymentType.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				' This is the reverse of
				' PaymentTypeRelations.MiscellaneousRevenueEntityUsingIntPaymentTypeId. It uses
				' the same field pair in the same order, but the type is ManyToOne and the start
				' flag is False.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, MiscellaneousRevenueFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", True)

				Return toReturn
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Every subtype name, including Nothing, yields Nothing, so callers must check the
			' result before using it.
			Return Nothing
		End Function

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

		#Region "Included Code"

		#End Region

	End Class
End Namespace
