Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Purchase. 
	''' </summary>
	Public Class PurchaseRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Creates all relations for this entity and adds them to the container object it's going to return.</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The two one-to-many relations come first, then the three many-to-one relations. Each
			' call builds a new list and new relation objects.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(PurchaseCostEntityUsingStrPurchaseId)
			toReturn.Add(PurchaseDetailEntityUsingStrPurchaseId)
			toReturn.Add(CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(VendorEntityUsingStrVendorId)
			toReturn.Add(WarehouseEntityUsingStrWarehouseId)

			Return toReturn
		End Function

		''' <summary>Gets the relation object which represents a one-to-many relation to the entity: PurchaseCost.</summary>
		Public Overridable ReadOnly Property PurchaseCostEntityUsingStrPurchaseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True marks Purchase as the primary-key side, with one purchase owning many cost
				' lines.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseCost", True)
				' Cost lines and detail lines both join on the same purchase key. Changing which
				' field that is affects both relations.
				relation.AddEntityFieldPair(HelperClasses.PurchaseFields.StrPurchaseId, HelperClasses.PurchaseCostFields.StrPurchaseId)
				' True follows the start entity, which here is on the primary-key side.
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseCostEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a one-to-many relation to the entity: PurchaseDetail.</summary>
		Public Overridable ReadOnly Property PurchaseDetailEntityUsingStrPurchaseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is built like the cost relation but targets the detail lines. Its field
				' pair must match the one in PurchaseDetail's own relations.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseDetail", True)
				relation.AddEntityFieldPair(HelperClasses.PurchaseFields.StrPurchaseId, HelperClasses.PurchaseDetailFields.StrPurchaseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseDetailEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Currency.</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Purchase is the foreign-key side here, so False is passed and the currency key
				' is the primary-key field.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				relation.AddEntityFieldPair(HelperClasses.CurrencyFields.StrCurrencyId, HelperClasses.PurchaseFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CurrencyEntity", False)
				' True still marks Purchase, the start entity, which is now on the foreign-key
				' side.
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Vendor.</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)
				' This is built like the currency relation, joining the vendor key to the
				' purchase's vendor column.
				relation.AddEntityFieldPair(HelperClasses.VendorFields.StrVendorId, HelperClasses.PurchaseFields.StrVendorId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("VendorEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Warehouse.</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' This is built like the currency relation, joining the warehouse key to the
				' purchase's warehouse column.
				relation.AddEntityFieldPair(HelperClasses.WarehouseFields.StrWarehouseId, HelperClasses.PurchaseFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseEntity", True)
				Return relation
			End Get
		End Property
		
		''' <summary> Generic function which returns a relation from the passed-in type to the passed-in subtypeEntityName, it it exists. 
		''' If the passed-in type has no subtypes related to it, or the type itself is the subtype, null is returned.</summary>
		''' <param name="subTypeEntityName">Subtype name of the entity to get the subtype relation for. </param>
		''' <remarks>Is empty if the targeted entity has no subtypes. </remarks>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no subtypes, so the argument is never read.
			Return Nothing
		End Function

		''' <summary> Generic function which returns the supertype RelationInfo for this entity.</summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no supertype.
			Return Nothing
		End Function
	
	End Class
End Namespace
