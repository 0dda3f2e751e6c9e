Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: Asset. </summary>
	Public Class AssetRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Four 1:n relations to detail and depreciation rows come first, then five N:1
			' lookups; the list is rebuilt on every call.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetDepreciationEntityUsingStrAssetId)
			toReturn.Add(Me.AssetPurchaseDetailEntityUsingStrAssetId)
			toReturn.Add(Me.AssetWasteDetailEntityUsingStrAssetId)
			toReturn.Add(Me.CustomerAssetSaleDetailEntityUsingStrAssetId)
			toReturn.Add(Me.AssetStatusEntityUsingIntAssetStatusId)
			toReturn.Add(Me.AssetTypeEntityUsingStrAssetTypeId)
			toReturn.Add(Me.LocationEntityUsingStrLocationId)
			toReturn.Add(Me.ManufacturerEntityUsingStrManufacturerId)
			toReturn.Add(Me.VendorEntityUsingStrVendorId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetDepreciation' using a relation of type '1:n' between this entity (type) (mapped onto field 'Asset.StrAssetId') and AssetDepreciation (mapped onto field 'AssetDepreciation.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetDepreciationEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True because Asset is the primary key side. This is the reverse of
				' AssetDepreciationRelations.AssetEntityUsingStrAssetId, and both must keep the
				' same field pair.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetDepreciation", True)
				' Primary key field first, foreign key field second, the same order as in the N:1
				' relation on AssetDepreciation.
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetDepreciationFields.StrAssetId)
				' True marks the entity this class is for; in 1:n relations that is the primary
				' key side, so the flags are the reverse of the N:1 getters below.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetDepreciationEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetPurchaseDetail' using a relation of type '1:n' between this entity (type) (mapped onto field 'Asset.StrAssetId') and AssetPurchaseDetail (mapped onto field 'AssetPurchaseDetail.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetPurchaseDetailEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Reverse of AssetPurchaseDetailRelations.AssetEntityUsingStrAssetId; a change to
				' the field pair must be made in both.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetPurchaseDetail", True)
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetPurchaseDetailFields.StrAssetId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseDetailEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetWasteDetail' using a relation of type '1:n' between this entity (type) (mapped onto field 'Asset.StrAssetId') and AssetWasteDetail (mapped onto field 'AssetWasteDetail.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetWasteDetailEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Reverse of AssetWasteDetailRelations.AssetEntityUsingStrAssetId; a change to the
				' field pair must be made in both.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetWasteDetail", True)
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, AssetWasteDetailFields.StrAssetId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetWasteDetailEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'CustomerAssetSaleDetail' using a relation of type '1:n' between this entity (type) (mapped onto field 'Asset.StrAssetId') and CustomerAssetSaleDetail (mapped onto field 'CustomerAssetSaleDetail.StrAssetId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property CustomerAssetSaleDetailEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerAssetSaleDetail", True)
				' Each of the four 1:n getters joins on Asset.StrAssetId; only the foreign key
				' field on the other entity differs.
				toReturn.AddEntityFieldPair(AssetFields.StrAssetId, CustomerAssetSaleDetailFields.StrAssetId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleDetailEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetStatus' using a relation of type 'N:1' between this entity (type) (mapped onto field 'Asset.IntAssetStatusId') and AssetStatus (mapped onto field 'AssetStatus.IntAssetStatusId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetStatusEntityUsingIntAssetStatusId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is the only relation in this class keyed on an Int field rather than a Str
				' one; AssetStatusRelations.AssetEntityUsingIntAssetStatusId is its reverse.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AssetStatus", False)
				' AssetStatusFields comes first because AssetStatus is the primary key side, even
				' though this class is for Asset.
				toReturn.AddEntityFieldPair(AssetStatusFields.IntAssetStatusId, AssetFields.IntAssetStatusId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetStatusEntity", False)
				' True on the foreign key side because Asset, the entity this class is for, holds
				' the key.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetType' using a relation of type 'N:1' between this entity (type) (mapped onto field 'Asset.StrAssetTypeId') and AssetType (mapped onto field 'AssetType.StrAssetTypeId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetTypeEntityUsingStrAssetTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AssetType", False)
				' Reverse of AssetTypeRelations.AssetEntityUsingStrAssetTypeId; keep the field
				' pair in step with it.
				toReturn.AddEntityFieldPair(AssetTypeFields.StrAssetTypeId, AssetFields.StrAssetTypeId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetTypeEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Location' using a relation of type 'N:1' between this entity (type) (mapped onto field 'Asset.StrLocationId') and Location (mapped onto field 'Location.StrLocationId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property LocationEntityUsingStrLocationId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Location", False)
				' False in the constructor and True for AssetEntity below both follow from Asset
				' holding StrLocationId.
				toReturn.AddEntityFieldPair(LocationFields.StrLocationId, AssetFields.StrLocationId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LocationEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Manufacturer' using a relation of type 'N:1' between this entity (type) (mapped onto field 'Asset.StrManufacturerId') and Manufacturer (mapped onto field 'Manufacturer.StrManufacturerId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property ManufacturerEntityUsingStrManufacturerId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Each call creates a fresh relation object; holding on to one and changing it
				' does not alter what later reads return.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Manufacturer", False)
				toReturn.AddEntityFieldPair(ManufacturerFields.StrManufacturerId, AssetFields.StrManufacturerId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ManufacturerEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Vendor' using a relation of type 'N:1' between this entity (type) (mapped onto field 'Asset.StrVendorId') and Vendor (mapped onto field 'Vendor.StrVendorId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is separate from AssetPurchaseRelations.VendorEntityUsingStrVendorId:
				' Asset.StrVendorId and AssetPurchase.StrVendorId are distinct foreign keys, and
				' nothing here ties one to the other.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)
				toReturn.AddEntityFieldPair(VendorFields.StrVendorId, AssetFields.StrVendorId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for every argument; callers must treat Nothing as no sub-type relation.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing; no super-type relation is defined in this class.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
