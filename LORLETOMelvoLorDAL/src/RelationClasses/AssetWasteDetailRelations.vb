Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetWasteDetail. </summary>
	Public Class AssetWasteDetailRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Two N:1 relations: each row points to one Asset and to one AssetWaste.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetEntityUsingStrAssetId)
			toReturn.Add(Me.AssetWasteEntityUsingStrAssetWasteId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Asset' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetWasteDetail.StrAssetId') and Asset (mapped onto field 'Asset.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False because AssetWasteDetail holds the foreign key. This is the reverse of
				' AssetRelations.AssetWasteDetailEntityUsingStrAssetId.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Asset", False)
				' The Asset field comes first as the primary key side, although this class is for
				' AssetWasteDetail.
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetWasteDetailFields.StrAssetId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", False)
				' True marks AssetWasteDetail, the entity this class is for.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetWasteDetailEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetWaste' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetWasteDetail.StrAssetWasteId') and AssetWaste (mapped onto field 'AssetWaste.StrAssetWasteId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetWasteEntityUsingStrAssetWasteId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Built anew on every read, like every getter in this class.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AssetWaste", False)
				' AssetWasteFields comes first as the primary key side; swapping the arguments
				' would reverse the roles of the two fields.
				toReturn.AddEntityFieldPair(AssetWasteFields.StrAssetWasteId, AssetWasteDetailFields.StrAssetWasteId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetWasteEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetWasteDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name; subTypeEntityName is not read.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
