Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetPurchaseDetail. </summary>
	Public Class AssetPurchaseDetailRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Two N:1 relations: each detail row points to one Asset and to one AssetPurchase.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetEntityUsingStrAssetId)
			toReturn.Add(Me.AssetPurchaseEntityUsingStrAssetPurchaseId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Asset' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetPurchaseDetail.StrAssetId') and Asset (mapped onto field 'Asset.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Each read builds a new relation object, so changes to a returned relation never
				' reach the next caller.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Asset", False)
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetPurchaseDetailFields.StrAssetId)
				' The True flag goes to the entity this class is for, here the foreign key side;
				' the referenced entity gets False.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseDetailEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetPurchase' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetPurchaseDetail.StrAssetPurchaseId') and AssetPurchase (mapped onto field 'AssetPurchase.StrAssetPurchaseId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetPurchaseEntityUsingStrAssetPurchaseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False because AssetPurchaseDetail holds the foreign key.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AssetPurchase", False)
				' Must match
				' AssetPurchaseRelations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId, which
				' pairs the same two fields from the other end.
				toReturn.AddEntityFieldPair(AssetPurchaseFields.StrAssetPurchaseId, AssetPurchaseDetailFields.StrAssetPurchaseId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseDetailEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name; subTypeEntityName is not read.
		''' </summary>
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
