Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetDepreciation. </summary>
	Public Class AssetDepreciationRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new list is built on every call, so a caller may add to or reorder it without
			' affecting later calls.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetEntityUsingStrAssetId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Asset' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetDepreciation.StrAssetId') and Asset (mapped onto field 'Asset.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False marks AssetDepreciation as the foreign key side, which matches ManyToOne;
				' the reverse relation in AssetRelations uses OneToMany with True.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Asset", False)
				' The Asset field comes first even though this class is for AssetDepreciation:
				' pairs are given primary key side first, then foreign key side.
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetDepreciationFields.StrAssetId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetDepreciationEntity", True)
				Return toReturn
			End Get
		End Property

		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
