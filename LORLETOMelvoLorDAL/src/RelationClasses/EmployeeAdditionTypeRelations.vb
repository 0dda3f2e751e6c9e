Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: EmployeeAdditionType. </summary>
	Public Class EmployeeAdditionTypeRelations
		''' <summary>Returns all relations of the entity EmployeeAdditionType as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The one-to-many relation to additions comes first, then the many-to-one relation to
			' the ledger account.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'EmployeeAdditionType' and 'EmployeeAddition', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId() As IEntityRelation
			Get
				' True because EmployeeAdditionType owns the primary key that additions refer to.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeAddition", True)
				' This is the same field pair as the many-to-one relation in
				' EmployeeAdditionRelations, seen from the primary-key side.
				relation.AddEntityFieldPair(EmployeeAdditionTypeFields.StrEmployeeAdditionTypeId, EmployeeAdditionFields.StrEmployeeAdditionTypeId)
				' Here the owning entity is also the primary-key side, so both True flags fall on
				' EmployeeAdditionType.
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionTypeEntity", True)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'EmployeeAdditionType' and 'Account', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' Each addition type points to one ledger account, so the type is the foreign-key
				' side and the third argument is False.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeAdditionTypeFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionTypeEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined, so this always returns Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype, if any.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#Region "Included Code"

		#End Region

	End Class
End Namespace
