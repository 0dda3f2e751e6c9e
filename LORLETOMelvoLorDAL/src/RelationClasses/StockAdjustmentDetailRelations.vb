Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: StockAdjustmentDetail. </summary>
	Public Class StockAdjustmentDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the StockAdjustmentDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fresh relation objects on each call: product first, then the parent adjustment.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			toReturn.Add(Me.StockAdjustmentEntityUsingStrStockAdjustmentId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between StockAdjustmentDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: StockAdjustmentDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' False because InventoryItem holds the primary key and the detail line only
				' carries StrProductId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "InventoryItem", False)
				' Primary-key field first: InventoryItem.StrProductId, then the detail line's
				' StrProductId.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.InventoryItemFields.StrProductId, LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentDetailEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between StockAdjustmentDetailEntity and StockAdjustmentEntity over the m:1 relation they have, using the relation between the fields: StockAdjustmentDetail.StrStockAdjustmentId - StockAdjustment.StrStockAdjustmentId</summary>
		Public Overridable ReadOnly Property StockAdjustmentEntityUsingStrStockAdjustmentId() As IEntityRelation
			Get
				' This mirrors
				' StockAdjustmentRelations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId.
				' Both use the same StrStockAdjustmentId pair, so keep them in step.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "StockAdjustment", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentFields.StrStockAdjustmentId, LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentDetailFields.StrStockAdjustmentId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentEntity", False)
				' True marks StockAdjustmentDetailEntity, the entity this class describes, which
				' here sits on the foreign-key side.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentDetailEntity", True)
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
