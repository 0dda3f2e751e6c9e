Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: PurchaseReturn. 
	''' </summary>
	Public Class PurchaseReturnRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Creates all relations for this entity and adds them to the container object it's going to return.</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Holds one relation per property below. A property not added here is missing from the
			' full set.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(PurchaseReturnDetailEntityUsingStrPurchaseReturnId)
			toReturn.Add(CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(VendorEntityUsingStrVendorId)
			toReturn.Add(WarehouseEntityUsingStrWarehouseId)

			Return toReturn
		End Function

		''' <summary>Gets the relation object which represents a one-to-many relation to the entity: PurchaseReturnDetail.</summary>
		Public Overridable ReadOnly Property PurchaseReturnDetailEntityUsingStrPurchaseReturnId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True marks PurchaseReturn as the primary-key side, with one return owning many
				' detail lines.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseReturnDetail", True)
				' This mirrors the pair in PurchaseReturnDetailRelations, with the return's key
				' first as the primary-key field; the two must stay equal.
				relation.AddEntityFieldPair(HelperClasses.PurchaseReturnFields.StrPurchaseReturnId, HelperClasses.PurchaseReturnDetailFields.StrPurchaseReturnId)
				' Here the start entity is on the primary-key side, so True moves to that side,
				' unlike in the many-to-one relations below.
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnEntity", True)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnDetailEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Currency.</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Many returns share one currency, so the return is the foreign-key side and False
				' is passed.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' The currency key comes first as the primary-key field; the return's currency
				' column is the foreign key.
				relation.AddEntityFieldPair(HelperClasses.CurrencyFields.StrCurrencyId, HelperClasses.PurchaseReturnFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Vendor.</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)
				' This is built like the currency relation, joining the vendor key to the return's
				' vendor column.
				relation.AddEntityFieldPair(HelperClasses.VendorFields.StrVendorId, HelperClasses.PurchaseReturnFields.StrVendorId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("VendorEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Warehouse.</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' This is built like the currency relation, joining the warehouse key to the
				' return's warehouse column.
				relation.AddEntityFieldPair(HelperClasses.WarehouseFields.StrWarehouseId, HelperClasses.PurchaseReturnFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnEntity", True)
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
