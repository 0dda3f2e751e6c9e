Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: CostCenterAllocation. 
	''' </summary>
	Public Class CostCenterAllocationRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns a collection with all the relations of this entity.
		''' The returned collection is especially usefull in the DataAccessAdapter when a persistence action is specified
		''' on a related entity of the entity CostCenterAllocation.</summary>
		''' <remarks>These relations are all 1:n relations, because this entity is on the n-side or is a subtype of the relation</remarks>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations are many-to-one. CostCenterAllocationEntity holds the foreign keys
			' StrAccountId and StrCostCenterId, so each allocation points at one account and one
			' cost center.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.CostCenterEntityUsingStrCostCenterId)

			return toReturn
		End Function
#Region "Class Property Declarations"
		''' <summary>Returns the relation object between CostCenterAllocationEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: CostCenterAllocationEntity.StrAccountId - AccountEntity.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False because CostCenterAllocationEntity, the start entity, is on the foreign
				' key side. "Account" names a single related entity, not a collection.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' The primary key side comes first, so AccountFields leads even though the
				' relation starts from the allocation.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, CostCenterAllocationFields.StrAccountId)

				' The True flag follows CostCenterAllocationEntity, not the primary key side.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterAllocationEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CostCenterAllocationEntity and CostCenterEntity over the m:1 relation they have, using the relation between the fields: CostCenterAllocationEntity.StrCostCenterId - CostCenterEntity.StrCostCenterId</summary>
		Public Overridable ReadOnly Property CostCenterEntityUsingStrCostCenterId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CostCenter", False)
				' This pair matches the one in
				' CostCenterRelations.CostCenterAllocationEntityUsingStrCostCenterId, in the same
				' order. Changing the key fields in one place means changing both.
				relation.AddEntityFieldPair(CostCenterFields.StrCostCenterId, CostCenterAllocationFields.StrCostCenterId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterAllocationEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Gets the InheritanceRelation object to the SubType which exists in the inheritance structure of this Entity which will return true when the fields have values for that type. </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The argument is ignored and the result is always Nothing.
			Return Nothing
		End Function

		''' <summary>Gets the inheritance relation object which will link this Entity to it's supertype which is part of the inheritance structure of this Entity, if present. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

    End Class
End Namespace
