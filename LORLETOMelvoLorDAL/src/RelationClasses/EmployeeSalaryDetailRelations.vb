Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: EmployeeSalaryDetail. </summary>
	Public Class EmployeeSalaryDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the EmployeeSalaryDetailEntity as a List of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a fresh list on every call, holding seven relations in the alphabetical order
			' of the related entity names. Each entry is read through Me from an Overridable
			' property, so a subclass that overrides a property changes the matching entry here
			' too.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountChequeEntityUsingStrChequeId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeSalaryEntityUsingStrEmployeeSalaryId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and AccountChequeEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrChequeId - AccountCheque.StrChequeId
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As IEntityRelation
			get
				' The third argument is False because EmployeeSalaryDetail, the entity this class
				' serves, holds the foreign key in this many-to-one link. A new object is built on
				' each read, so a caller may alter the returned relation without affecting other
				' callers.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountCheque", False)
				' The primary-key field of AccountCheque goes first and the foreign-key field of
				' EmployeeSalaryDetail second. This order must agree with the PK and FK sides
				' assigned on the next two lines.
				toReturn.AddEntityFieldPair(AccountChequeFields.StrChequeId, EmployeeSalaryDetailFields.StrChequeId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", False)
				' The True flag marks the entity this class belongs to, and the related PK-side
				' entity gets False. Every property below follows the same pattern.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrBankAccountId - BankAccount.StrBankAccountId
		''' </summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)
				toReturn.AddEntityFieldPair(BankAccountFields.StrBankAccountId, EmployeeSalaryDetailFields.StrBankAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrCashAccountId - CashAccount.StrCashAccountId
		''' </summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)
				toReturn.AddEntityFieldPair(CashAccountFields.StrCashAccountId, EmployeeSalaryDetailFields.StrCashAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrCurrencyId - Currency.StrCurrencyId
		''' </summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)
				toReturn.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeSalaryDetailFields.StrCurrencyId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and EmployeeEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrEmployeeId - Employee.StrEmployeeId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As IEntityRelation
			get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Employee", False)
				toReturn.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeSalaryDetailFields.StrEmployeeId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and EmployeeSalaryEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.StrEmployeeSalaryId - EmployeeSalary.StrEmployeeSalaryId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryEntityUsingStrEmployeeSalaryId() As IEntityRelation
			get
				' Same column pair as
				' EmployeeSalaryRelations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, seen
				' from the detail side. Here the start entity is the FK side, so the flag is False
				' here and True there.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "EmployeeSalary", False)
				toReturn.AddEntityFieldPair(EmployeeSalaryFields.StrEmployeeSalaryId, EmployeeSalaryDetailFields.StrEmployeeSalaryId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryDetailEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields:
		''' EmployeeSalaryDetail.IntPaymentTypeId - PaymentType.IntPaymentTypeId
		''' </summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			get
				' This is the only link of the seven that pairs Int-named key fields. The key
				' fields on both sides must keep matching types for the join to work.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, EmployeeSalaryDetailFields.IntPaymentTypeId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", True)
				Return toReturn
			End Get
		End Property


#End Region
	
		''' <summary>Gets a SDRelationCollection with the subtype relations for this hierarchy.</summary>
		''' <param name="subTypeEntityName">Name of subtype of this hierarchy for which to get the relation.</param>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' This entity has no inheritance hierarchy, so the name is ignored and the result is
			' always Nothing. Callers must check for Nothing.
			Return Nothing
		End Function

		''' <summary>Gets a SDRelationCollection with the supertype relations for this hierarchy.</summary>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because the entity has no supertype.
			Return Nothing
		End Function

	End Class
		
End Namespace
