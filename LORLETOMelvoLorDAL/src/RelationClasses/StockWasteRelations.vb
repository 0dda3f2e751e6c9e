Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: StockWaste. 
	''' </summary>
	Public Class StockWasteRelations

		''' <summary>All relations of the StockWasteEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Each call returns new relation objects: the one-to-many link to the detail rows,
			' then the many-to-one link to the source warehouse.
			Return New List(Of IEntityRelation)() From { StockWasteDetailEntityUsingStrStockWasteId, WarehouseEntityUsingStrWarehouseFromId}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between StockWasteEntity and StockWasteDetailEntity over the 1:n relation they have, using the relation between the fields: StockWaste.StrStockWasteId - StockWasteDetail.StrStockWasteId</summary>
		Public Overridable ReadOnly Property StockWasteDetailEntityUsingStrStockWasteId() As IEntityRelation
			Get
				' One-to-many. True marks this header as the primary-key side, which is the
				' opposite flag from the one the detail class uses for the same link.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.OneToMany, "StockWasteDetail", True)
				' The primary-key field still comes first even though this class owns the key.
				' Pair order does not follow the relation direction.
				toReturn.AddEntityFieldPair(StockWasteFields.StrStockWasteId, CType(StockWasteDetailFields.StrStockWasteId, EntityField))
				' True here because StockWaste is the start entity and also the primary-key side
				' of this link.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteDetailEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between StockWasteEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: StockWaste.StrWarehouseFromId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseFromId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Warehouse", False)
				' The names differ: StrWarehouseFromId pairs with Warehouse.StrWarehouseId. Match
				' on this pair, not on field names.
				toReturn.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CType(StockWasteFields.StrWarehouseFromId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteEntity", true)
				return toReturn
			End Get
		End Property
		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for every name, because no subtype relations exist for this entity.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
