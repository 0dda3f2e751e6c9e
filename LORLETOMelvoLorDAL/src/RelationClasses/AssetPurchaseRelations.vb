Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	
	''' <summary>Implements the relations factory for the entity: AssetPurchase. </summary>
	Public Class AssetPurchaseRelations
	
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns all IEntityRelation objects which represent a relationship for which this entity (type) takes part as a source entity. The method returns an empty list for relationships for which this entity is the target in that relationship, and for entities which have no relationships with others.</summary>
		''' <returns>List of IEntityRelation objects with the relations of the entity.</returns>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The order here is the order callers see: the one 1:n relation first, then the three
			' N:1 lookups.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(Me.AssetPurchaseDetailEntityUsingStrAssetPurchaseId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.VendorEntityUsingStrVendorId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
			Return toReturn
		End Function

		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'AssetPurchaseDetail' using a relation of type '1:n' between this entity (type) (mapped onto field 'AssetPurchase.StrAssetPurchaseId') and AssetPurchaseDetail (mapped onto field 'AssetPurchaseDetail.StrAssetPurchaseId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property AssetPurchaseDetailEntityUsingStrAssetPurchaseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True because AssetPurchase is the primary key side of this 1:n relation; it is
				' the reverse of
				' AssetPurchaseDetailRelations.AssetPurchaseEntityUsingStrAssetPurchaseId.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetPurchaseDetail", True)
				' Same field pair, in the same order, as the reverse relation: primary key field
				' first, foreign key field second.
				toReturn.AddEntityFieldPair(AssetPurchaseFields.StrAssetPurchaseId, AssetPurchaseDetailFields.StrAssetPurchaseId)
				' The flags swap relative to the N:1 relations below: True still goes to
				' AssetPurchase, which here sits on the primary key side.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseDetailEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Currency' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetPurchase.StrCurrencyId') and Currency (mapped onto field 'Currency.StrCurrencyId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False because AssetPurchase holds the currency foreign key.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' CurrencyFields comes first as the primary key side; swapping the arguments would
				' reverse the roles of the two fields.
				toReturn.AddEntityFieldPair(CurrencyFields.StrCurrencyId, AssetPurchaseFields.StrCurrencyId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				' Entity names are plain strings, so renaming an entity class is not caught by the
				' compiler here.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Vendor' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetPurchase.StrVendorId') and Vendor (mapped onto field 'Vendor.StrVendorId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)
				' Asset has its own relation to Vendor; this one goes through
				' AssetPurchase.StrVendorId only.
				toReturn.AddEntityFieldPair(VendorFields.StrVendorId, AssetPurchaseFields.StrVendorId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", True)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns an IEntityRelation implementation setup as with the entity type 'Warehouse' using a relation of type 'N:1' between this entity (type) (mapped onto field 'AssetPurchase.StrWarehouseId') and Warehouse (mapped onto field 'Warehouse.StrWarehouseId')</summary>
		''' <returns>A fully setup IEntityRelation object</returns>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				toReturn.AddEntityFieldPair(WarehouseFields.StrWarehouseId, AssetPurchaseFields.StrWarehouseId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' Always returns Nothing, whatever subTypeEntityName is.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
