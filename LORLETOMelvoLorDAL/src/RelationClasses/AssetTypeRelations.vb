Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetType. </summary>
	Public Class AssetTypeRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' There is a single 1:n relation, and a new list is built on each call.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetEntityUsingStrAssetTypeId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Asset' using a relation of type '1:n' between this entity (type) (mapped onto field 'AssetType.StrAssetTypeId') and Asset (mapped onto field 'Asset.StrAssetTypeId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetEntityUsingStrAssetTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True because AssetType is the primary key side. This is the reverse of
				' AssetRelations.AssetTypeEntityUsingStrAssetTypeId.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Asset", True)
				' Primary key field first, foreign key field second; this must stay identical to
				' the pair in the reverse relation.
				toReturn.AddEntityFieldPair(AssetTypeFields.StrAssetTypeId, AssetFields.StrAssetTypeId)
				' True marks AssetType, the entity this class is for; AssetEntity gets False.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", False)
				Return toReturn
			End Get
		End Property

		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so callers must handle Nothing.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
