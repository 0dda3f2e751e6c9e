' Describes how a MiscellaneousPayment links to other entities: one payment owns many
' MiscellaneousPaymentDetail rows, and it refers to one each of AccountCheque, BankAccount,
' CashAccount, Currency, Payee and PaymentType. Every relation property builds a new
' EntityRelation with one field pair and the inheritance info of both sides. GetAllRelations
' gathers all seven in a fixed order. No subtype or supertype relation exists, so both of those
' lookups return Nothing.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousPayment. </summary>
	Public Class MiscellaneousPaymentRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' The result always has seven entries: the one-to-many detail link first, then the
				' six many-to-one links in the order added. Adding a relation property does not
				' put it here by itself; it needs its own Add call.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId)
				toReturn.Add(AccountChequeEntityUsingStrChequeId)
				toReturn.Add(BankAccountEntityUsingStrBankAccountId)
				toReturn.Add(CashAccountEntityUsingStrCashAccountId)
				toReturn.Add(CurrencyEntityUsingStrCurrencyId)
				toReturn.Add(PayeeEntityUsingStrPayeeId)
				toReturn.Add(PaymentTypeEntityUsingIntPaymentTypeId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId() As IEntityRelation
			Get
				' The only relation where this payment is the key side, so the flag is true and
				' the payment's StrMiscellaneousPaymentId comes first in the pair.
				' MiscellaneousPaymentDetailRelations builds the reverse of this join over the
				' same two fields.
				dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousPaymentDetail", true)
				relation.AddEntityFieldPair(MiscellaneousPaymentFields.StrMiscellaneousPaymentId, MiscellaneousPaymentDetailFields.StrMiscellaneousPaymentId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentDetailEntity", false)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As IEntityRelation
			Get
				' From here on, each relation puts the referenced entity's key first, passes
				' false, and marks MiscellaneousPaymentEntity with true as the foreign-key side.
				' The payment's StrChequeId must match an AccountCheque's StrChequeId for the join
				' to find it.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountCheque", false)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, MiscellaneousPaymentFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Both BankAccount and CashAccount are set up as relations, so one payment row can
				' carry a value in each foreign-key field at once. The relation objects themselves
				' do not restrict which of the two is filled.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", false)
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, MiscellaneousPaymentFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", false)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, MiscellaneousPaymentFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				' Each payment joins to at most one currency through StrCurrencyId, while a single
				' currency may be shared by many payments.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", false)
				relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, MiscellaneousPaymentFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property PayeeEntityUsingStrPayeeId() As IEntityRelation
			Get
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Payee", false)
				' Many payments can name the same payee. The pair joins on StrPayeeId from the
				' payee table to the payment table.
				relation.AddEntityFieldPair(PayeeFields.StrPayeeId, MiscellaneousPaymentFields.StrPayeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PayeeEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", false)
				' This join is the only one of the seven that uses an integer key,
				' IntPaymentTypeId, rather than a string id. The pair must still list the
				' PaymentType field first, as the key side.
				relation.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, MiscellaneousPaymentFields.IntPaymentTypeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", true)

				return relation
			End Get
		End Property


		''' <summary>Creates the 1:1 relation which is defined on a subtype. These are separated from the regular 1:1 relations as
		''' they point to the child instead of to the parent.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
				' This returns Nothing for any name passed in, including an empty or unknown one,
				' so callers must handle a missing relation.
				Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
				Return Nothing
		End Function

	End Class
End Namespace
