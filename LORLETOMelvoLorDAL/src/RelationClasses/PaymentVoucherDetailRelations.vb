Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: PaymentVoucherDetail. </summary>
	Public Class PaymentVoucherDetailRelations
		''' <summary>Returns all IEntityRelation objects, relating the entity to other entities in the system.</summary>
		''' <returns>List of IEntityRelations</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations are many-to-one, so each detail row resolves to at most one account
			' and one voucher.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.PaymentVoucherEntityUsingStrPaymentVoucherId)
			Return toReturn
		End Function

#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between PaymentVoucherDetailEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: PaymentVoucherDetail.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False because PaymentVoucherDetail, the start entity, is the foreign-key side.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", False)
				' Account's key comes first as the primary-key field, and the detail's
				' StrAccountId comes second as the foreign key.
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, PaymentVoucherDetailFields.StrAccountId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherDetailEntity", True)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentVoucherDetailEntity and PaymentVoucherEntity over the m:1 relation they have, using the relation between the fields: PaymentVoucherDetail.StrPaymentVoucherId - PaymentVoucher.StrPaymentVoucherId</summary>
		Public Overridable ReadOnly Property PaymentVoucherEntityUsingStrPaymentVoucherId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentVoucher", False)
				' For example, a detail row with StrPaymentVoucherId "PV1" joins the
				' PaymentVoucher row whose StrPaymentVoucherId is "PV1". Many detail rows may
				' share one voucher.
				toReturn.AddEntityFieldPair(PaymentVoucherFields.StrPaymentVoucherId, PaymentVoucherDetailFields.StrPaymentVoucherId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherDetailEntity", True)

				Return toReturn
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Any subtype name yields Nothing.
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
