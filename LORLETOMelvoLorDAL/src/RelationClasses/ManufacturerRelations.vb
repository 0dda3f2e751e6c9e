Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Manufacturer. </summary>
	Public Class ManufacturerRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' Each call builds a new list. Entries follow the order of the properties below.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(AssetEntityUsingStrManufacturerId)
				toReturn.Add(InventoryItemEntityUsingStrManufacturerId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property AssetEntityUsingStrManufacturerId() As IEntityRelation
			Get
				' True marks Manufacturer, the start entity, as the primary key side; asset rows
				' carry the key as their foreign key.
				dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "Asset", true)
				' The primary key side field always goes first and the foreign key side second,
				' whichever way the relation points.
				relation.AddEntityFieldPair(ManufacturerFields.StrManufacturerId, AssetFields.StrManufacturerId)
				' The flag is true for this class's own entity and false for the related one; keep
				' that pairing.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ManufacturerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", false)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property InventoryItemEntityUsingStrManufacturerId() As IEntityRelation
			Get
				' Same shape as the asset relation: Manufacturer owns the key and inventory items
				' hold it.
				dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "InventoryItem", true)
				relation.AddEntityFieldPair(ManufacturerFields.StrManufacturerId, InventoryItemFields.StrManufacturerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ManufacturerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)

				return relation
			End Get
		End Property


		''' <summary>Creates the 1:1 relation which is defined on a subtype. These are separated from the regular 1:1 relations as
		''' they point to the child instead of to the parent.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
				Return Nothing
		End Function

		''' <summary>
		''' Always Nothing; no supertype relation is defined for Manufacturer.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
				Return Nothing
		End Function

	End Class
End Namespace
