Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Payee. </summary>
	Public Class PayeeRelations
		''' <summary>Returns all IEntityRelation objects, relating the entity to other entities in the system.</summary>
		''' <returns>List of IEntityRelations</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations hang off the payee key, and each call returns a fresh list holding
			' both.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.MiscellaneousPaymentEntityUsingStrPayeeId)
			toReturn.Add(Me.WithdrawalEntityUsingStrPayeeId)
			Return toReturn
		End Function

#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between PayeeEntity and MiscellaneousPaymentEntity over the 1:n relation they have, using the relation between the fields: Payee.StrPayeeId - MiscellaneousPayment.StrPayeeId</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrPayeeId() As IEntityRelation
			Get
				' Each read builds a new relation object. Changing one, for example by setting an
				' alias, does not affect later reads of this property.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousPayment", True)
				' The payment rows hold the payee key in a column with the same name as the one on
				' Payee.
				toReturn.AddEntityFieldPair(PayeeFields.StrPayeeId, MiscellaneousPaymentFields.StrPayeeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PayeeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PayeeEntity and WithdrawalEntity over the 1:n relation they have, using the relation between the fields: Payee.StrPayeeId - Withdrawal.StrPayeeId</summary>
		Public Overridable ReadOnly Property WithdrawalEntityUsingStrPayeeId() As IEntityRelation
			Get
				' Withdrawal can also be reached from PaymentType, over a different field. A query
				' joining both must use the relation that matches the intended column.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Withdrawal", True)
				toReturn.AddEntityFieldPair(PayeeFields.StrPayeeId, WithdrawalFields.StrPayeeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PayeeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WithdrawalEntity", False)

				Return toReturn
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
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
