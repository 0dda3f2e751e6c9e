Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: PurchaseOrder. 
	''' </summary>
	Public Class PurchaseOrderRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Creates all relations for this entity and adds them to the container object it's going to return.</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Holds one relation per property below. A relation added as a property but not here
			' is left out of the full set.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(PurchaseOrderDetailEntityUsingStrPurchaseOrderId)
			toReturn.Add(CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(VendorEntityUsingStrVendorId)
			toReturn.Add(WarehouseEntityUsingStrWarehouseId)

			Return toReturn
		End Function

		''' <summary>Gets the relation object which represents a one-to-many relation to the entity: PurchaseOrderDetail.</summary>
		Public Overridable ReadOnly Property PurchaseOrderDetailEntityUsingStrPurchaseOrderId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True marks PurchaseOrder as the primary-key side, with one order owning many
				' detail lines.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseOrderDetail", True)
				' This mirrors the pair in PurchaseOrderDetailRelations, with the order's key
				' first as the primary-key field; the two must stay equal.
				relation.AddEntityFieldPair(HelperClasses.PurchaseOrderFields.StrPurchaseOrderId, HelperClasses.PurchaseOrderDetailFields.StrPurchaseOrderId)
				' Here the start entity is on the primary-key side, so the True flag moves to that
				' side, unlike in the many-to-one relations below.
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderDetailEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Currency.</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Many orders share one currency, so the order is the foreign-key side and False
				' is passed.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' The currency key comes first as the primary-key field; the order's currency
				' column is the foreign key.
				relation.AddEntityFieldPair(HelperClasses.CurrencyFields.StrCurrencyId, HelperClasses.PurchaseOrderFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Vendor.</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)
				' This is built like the currency relation, joining the vendor key to the order's
				' vendor column.
				relation.AddEntityFieldPair(HelperClasses.VendorFields.StrVendorId, HelperClasses.PurchaseOrderFields.StrVendorId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("VendorEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Warehouse.</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' This is built like the currency relation, joining the warehouse key to the
				' order's warehouse column.
				relation.AddEntityFieldPair(HelperClasses.WarehouseFields.StrWarehouseId, HelperClasses.PurchaseOrderFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderEntity", True)
				Return relation
			End Get
		End Property
		
		''' <summary> Generic function which returns a relation from the passed-in type to the passed-in subtypeEntityName, it it exists. 
		''' If the passed-in type has no subtypes related to it, or the type itself is the subtype, null is returned.</summary>
		''' <param name="subTypeEntityName">Subtype name of the entity to get the subtype relation for. </param>
		''' <remarks>Is empty if the targeted entity has no subtypes. </remarks>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no subtypes, whatever name is passed.
			Return Nothing
		End Function

		''' <summary> Generic function which returns the supertype RelationInfo for this entity.</summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no supertype.
			Return Nothing
		End Function
	
	End Class
End Namespace
