Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetStatus. </summary>
	Public Class AssetStatusRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' There is a single 1:n relation, and the list is new on every call.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetEntityUsingIntAssetStatusId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Asset' using a relation of type '1:n' between this entity (type) (mapped onto field 'AssetStatus.IntAssetStatusId') and Asset (mapped onto field 'Asset.IntAssetStatusId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetEntityUsingIntAssetStatusId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True because AssetStatus is the primary key side. This is the reverse of
				' AssetRelations.AssetStatusEntityUsingIntAssetStatusId.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Asset", True)
				' Int-typed pair with the primary key field first; it must match the pair in the
				' reverse relation on Asset.
				toReturn.AddEntityFieldPair(AssetStatusFields.IntAssetStatusId, AssetFields.IntAssetStatusId)
				' True goes to AssetStatus, the entity this class is for.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetStatusEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
