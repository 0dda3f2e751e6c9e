Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: ReceiptVoucher. </summary>
	Public Class ReceiptVoucherRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ReceiptVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Every property below creates a new EntityRelation, so each call returns fresh
			' objects. The order is detail lines, then account, bank and currency.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.BankEntityUsingStrBankId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ReceiptVoucherEntity and ReceiptVoucherDetailEntity over the 1:n relation they have, using the relation between the fields: ReceiptVoucher.StrReceiptVoucherId - ReceiptVoucherDetail.StrReceiptVoucherId</summary>
		Public Overridable ReadOnly Property ReceiptVoucherDetailEntityUsingStrReceiptVoucherId() As IEntityRelation
			Get
				' OneToMany with True because ReceiptVoucher holds the primary-key side here.
				' "ReceiptVoucherDetail" is the mapped field name for the detail lines.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "ReceiptVoucherDetail", True)
				' The primary-key field always comes first in the pair: the voucher id, then the
				' detail line's copy of it.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.ReceiptVoucherFields.StrReceiptVoucherId, LORLETO.MelvoLor.DAL.HelperClasses.ReceiptVoucherDetailFields.StrReceiptVoucherId)
				' The True flag marks ReceiptVoucherEntity, the entity this class describes,
				' whichever side it sits on. In the many-to-one relations below, that flag moves
				' to the foreign-key side.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherDetailEntity", False)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ReceiptVoucherEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: ReceiptVoucher.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False because Account holds the primary key, and the voucher only carries
				' StrAccountId as its foreign key.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", False)
				' Account's key goes first even though the relation starts at the voucher. This
				' keeps the primary-key-first order of every pair.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.AccountFields.StrAccountId, LORLETO.MelvoLor.DAL.HelperClasses.ReceiptVoucherFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ReceiptVoucherEntity and BankEntity over the m:1 relation they have, using the relation between the fields: ReceiptVoucher.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Bank", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.BankFields.StrBankId, LORLETO.MelvoLor.DAL.HelperClasses.ReceiptVoucherFields.StrBankId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ReceiptVoucherEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: ReceiptVoucher.StrCurrencyId - Currency.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.ReceiptVoucherFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing whatever name is passed, so callers must handle a missing
			' relation.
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
