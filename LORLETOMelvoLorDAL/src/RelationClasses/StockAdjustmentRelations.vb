Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: StockAdjustment. </summary>
	Public Class StockAdjustmentRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the StockAdjustmentEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fresh relation objects on each call, with detail lines before the warehouse.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.StockAdjustmentDetailEntityUsingStrStockAdjustmentId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between StockAdjustmentEntity and StockAdjustmentDetailEntity over the 1:n relation they have, using the relation between the fields: StockAdjustment.StrStockAdjustmentId - StockAdjustmentDetail.StrStockAdjustmentId</summary>
		Public Overridable ReadOnly Property StockAdjustmentDetailEntityUsingStrStockAdjustmentId() As IEntityRelation
			Get
				' OneToMany with True because the adjustment owns the StrStockAdjustmentId key
				' that each detail line copies.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "StockAdjustmentDetail", True)
				' This is the same pair that StockAdjustmentDetailRelations uses from the detail
				' side, so change both together.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentFields.StrStockAdjustmentId, LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentDetailFields.StrStockAdjustmentId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentDetailEntity", False)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between StockAdjustmentEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: StockAdjustment.StrWarehouseId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
			Get
				' False because Warehouse holds the primary key and the adjustment only carries
				' StrWarehouseId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Warehouse", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.StockAdjustmentFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockAdjustmentEntity", True)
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
