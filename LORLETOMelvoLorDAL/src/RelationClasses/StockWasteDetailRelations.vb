Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: StockWasteDetail. 
	''' </summary>
	Public Class StockWasteDetailRelations

		''' <summary>All relations of the StockWasteDetailEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Every property below builds a new relation object each time it is read, so this list
			' holds fresh instances on every call and a caller may change them without touching
			' another caller's copy. A relation property left out of this list is missed by
			' anything that walks all relations.
			Return New List(Of IEntityRelation)() From { InventoryItemEntityUsingStrProductId, StockWasteEntityUsingStrStockWasteId}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between StockWasteDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: StockWasteDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' Many-to-one. The False flag says this entity, where the relation starts, is not
				' the primary-key side; the detail row holds the foreign key.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "InventoryItem", False)
				' Each pair puts the primary-key field first and the foreign-key field second.
				' Swapping them would mark the wrong side as the key owner.
				toReturn.AddEntityFieldPair(InventoryItemFields.StrProductId, CType(StockWasteDetailFields.StrProductId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)
				' The true flag always goes to the entity this class belongs to, here the
				' foreign-key side.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteDetailEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between StockWasteDetailEntity and StockWasteEntity over the m:1 relation they have, using the relation between the fields: StockWasteDetail.StrStockWasteId - StockWaste.StrStockWasteId</summary>
		Public Overridable ReadOnly Property StockWasteEntityUsingStrStockWasteId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "StockWaste", False)
				' This is the same field pair that StockWasteRelations uses for its one-to-many
				' side. Change both together, or the two directions disagree.
				toReturn.AddEntityFieldPair(StockWasteFields.StrStockWasteId, CType(StockWasteDetailFields.StrStockWasteId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("StockWasteDetailEntity", true)
				return toReturn
			End Get
		End Property

		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for any name because this entity has no subtypes. Code between the
		''' region markers survives regeneration.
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
