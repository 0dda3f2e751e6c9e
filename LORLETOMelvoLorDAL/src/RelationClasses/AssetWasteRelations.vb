Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: AssetWaste. </summary>
	Public Class AssetWasteRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the AssetWasteEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list is built on every call, so callers may change it without affecting later
			' calls. A relation property added to this class is returned here only if it is also
			' added to this list.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.AssetWasteDetailEntityUsingStrAssetWasteId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseFromId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between AssetWasteEntity and AssetWasteDetailEntity over the 1:n relation they have, using the relation between the fields: AssetWaste.StrAssetWasteId - AssetWasteDetail.StrAssetWasteId</summary>
		Public Overridable ReadOnly Property AssetWasteDetailEntityUsingStrAssetWasteId() As IEntityRelation
			Get
				' True marks AssetWaste as the primary-key side, which matches the 1:n direction.
				' Each read of this property builds a new relation object.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetWasteDetail", True)
				' The primary-key field comes first and the foreign-key field second.
				relation.AddEntityFieldPair(AssetWasteFields.StrAssetWasteId, AssetWasteDetailFields.StrAssetWasteId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AssetWasteEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AssetWasteDetailEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AssetWasteEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: AssetWaste.StrWarehouseFromId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseFromId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' The Warehouse field comes first because Warehouse holds the primary key, even
				' though this relation starts from AssetWaste.
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, AssetWasteFields.StrWarehouseFromId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WarehouseEntity", False)
				' True stays with AssetWaste, the entity this class describes, whichever side of
				' the key it is on.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AssetWasteEntity", True)
				Return relation
			End Get
		End Property

#End Region

		''' <summary>Returns an IEntityRelation object which represents the relation with the sub type entity with the name passed in over a PK-FK relation. If not found, it will return Nothing.</summary>
		''' <param name="subTypeEntityName">The sub type entity name for which the relation object has to be created.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' AssetWaste has no subtypes, so every name, including Nothing, yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation object which represents the relation with the super type entity it has, over a PK-FK relation. If not found, it will return Nothing.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because AssetWaste has no supertype.
			Return Nothing
		End Function

	End Class
End Namespace
