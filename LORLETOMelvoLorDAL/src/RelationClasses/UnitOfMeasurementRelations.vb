Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: UnitOfMeasurement. 
	''' </summary>
	Public Class UnitOfMeasurementRelations

		''' <summary>All relations of the UnitOfMeasurementEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The only relation runs from a unit to the inventory items that use it. It is rebuilt
			' as a new object on every call.
			Return New List(Of IEntityRelation)() From { InventoryItemEntityUsingStrUnitOfMeasurement}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between UnitOfMeasurementEntity and InventoryItemEntity over the 1:n relation they have, using the relation between the fields: UnitOfMeasurement.StrUnitOfMeasurement - InventoryItem.StrUnitOfMeasurement</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrUnitOfMeasurement() As IEntityRelation
			Get
				' One-to-many. True marks the unit as the primary-key side, because each inventory
				' item refers to one unit.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.OneToMany, "InventoryItem", True)
				' Both sides use the field name StrUnitOfMeasurement. The unit's field is the key
				' and the item's field is the foreign key, in that order.
				toReturn.AddEntityFieldPair(UnitOfMeasurementFields.StrUnitOfMeasurement, CType(InventoryItemFields.StrUnitOfMeasurement, EntityField))
				' True, because UnitOfMeasurement is the start entity and also holds the key.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UnitOfMeasurementEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)
				return toReturn
			End Get
		End Property
		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for every name, because this entity has no subtypes.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because no supertype exists.
		''' </summary>
		public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
