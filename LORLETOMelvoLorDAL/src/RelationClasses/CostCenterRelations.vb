Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: CostCenter. 
	''' </summary>
	Public Class CostCenterRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns a collection with all the relations of this entity.
		''' The returned collection is especially usefull in the DataAccessAdapter when a persistence action is specified
		''' on a related entity of the entity CostCenter.</summary>
		''' <remarks>These relations are all 1:n relations, because this entity is on the n-side or is a subtype of the relation</remarks>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The list holds a single relation and is new on each call.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CostCenterAllocationEntityUsingStrCostCenterId)

			return toReturn
		End Function
#Region "Class Property Declarations"
		''' <summary>Returns the relation object between CostCenterEntity and CostCenterAllocationEntity over the 1:n relation they have, using the relation between the fields: CostCenterEntity.StrCostCenterId - CostCenterAllocationEntity.StrCostCenterId</summary>
		Public Overridable ReadOnly Property CostCenterAllocationEntityUsingStrCostCenterId() As IEntityRelation
			Get
				' This is the reverse of
				' CostCenterAllocationRelations.CostCenterEntityUsingStrCostCenterId. It uses the
				' same field pair, with OneToMany and True because CostCenterEntity is both the
				' start entity and the primary key side here. "CostCenterAllocation" names a
				' collection member.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CostCenterAllocation", True)
				' Keep this pair identical to the one in CostCenterAllocationRelations, or
				' navigation in the two directions would join on different columns.
				relation.AddEntityFieldPair(CostCenterFields.StrCostCenterId, CostCenterAllocationFields.StrCostCenterId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CostCenterAllocationEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Gets the InheritanceRelation object to the SubType which exists in the inheritance structure of this Entity which will return true when the fields have values for that type. </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing, regardless of the name passed.
			Return Nothing
		End Function

		''' <summary>Gets the inheritance relation object which will link this Entity to it's supertype which is part of the inheritance structure of this Entity, if present. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

    End Class
End Namespace
