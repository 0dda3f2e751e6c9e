Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: StockTransfer. </summary>
	Public Class StockTransferRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the StockTransferEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Two of the three relations lead to WarehouseEntity. They differ only in the
			' foreign-key field and the mapped field name, and each call builds new objects.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.StockTransferDetailEntityUsingStrStockTransferId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseToId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseFromId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between StockTransferEntity and StockTransferDetailEntity over the 1:n relation they have, using the relation between the fields: StockTransfer.StrStockTransferId - StockTransferDetail.StrStockTransferId</summary>
		Public Overridable ReadOnly Property StockTransferDetailEntityUsingStrStockTransferId() As IEntityRelation
			Get
				' OneToMany with True because the transfer owns the StrStockTransferId key that
				' each detail line copies.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "StockTransferDetail", True)
				' This is the same pair that StockTransferDetailRelations uses from the detail
				' side, so change both together.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.StockTransferFields.StrStockTransferId, LORLETO.MelvoLor.DAL.HelperClasses.StockTransferDetailFields.StrStockTransferId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferDetailEntity", False)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between StockTransferEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: StockTransfer.StrWarehouseToId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseToId() As IEntityRelation
			Get
				' "WarehouseTo" must stay distinct from "WarehouseFrom" below. Both relations
				' reach WarehouseEntity, and the mapped field name is what tells them apart.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "WarehouseTo", False)
				' Warehouse's single key StrWarehouseId pairs with StrWarehouseToId here and with
				' StrWarehouseFromId below. Swapping the two foreign-key fields would swap
				' destination and source.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.StockTransferFields.StrWarehouseToId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between StockTransferEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: StockTransfer.StrWarehouseFromId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseFromId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "WarehouseFrom", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.StockTransferFields.StrWarehouseFromId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing whatever name is passed.
			Return Nothing
		End Function
		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
