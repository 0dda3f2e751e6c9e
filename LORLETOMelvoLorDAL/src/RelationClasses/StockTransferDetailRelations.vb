Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: StockTransferDetail. </summary>
	Public Class StockTransferDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the StockTransferDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fresh relation objects on each call: product first, then the parent transfer.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			toReturn.Add(Me.StockTransferEntityUsingStrStockTransferId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between StockTransferDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: StockTransferDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' False because InventoryItem holds the primary key and the detail line only
				' carries StrProductId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "InventoryItem", False)
				' Primary-key field first: InventoryItem.StrProductId, then the detail line's
				' StrProductId.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.InventoryItemFields.StrProductId, LORLETO.MelvoLor.DAL.HelperClasses.StockTransferDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferDetailEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between StockTransferDetailEntity and StockTransferEntity over the m:1 relation they have, using the relation between the fields: StockTransferDetail.StrStockTransferId - StockTransfer.StrStockTransferId</summary>
		Public Overridable ReadOnly Property StockTransferEntityUsingStrStockTransferId() As IEntityRelation
			Get
				' This mirrors
				' StockTransferRelations.StockTransferDetailEntityUsingStrStockTransferId. Both
				' use the same StrStockTransferId pair, so keep them in step.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "StockTransfer", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.StockTransferFields.StrStockTransferId, LORLETO.MelvoLor.DAL.HelperClasses.StockTransferDetailFields.StrStockTransferId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferEntity", False)
				' True marks StockTransferDetailEntity, the entity this class describes, which
				' here sits on the foreign-key side.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockTransferDetailEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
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
