Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: PurchaseReturnDetail. 
	''' </summary>
	Public Class PurchaseReturnDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Creates all relations for this entity and adds them to the container object it's going to return.</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new list and new relation objects are built on every call, so what is returned can
			' be changed without affecting later calls.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(InventoryItemEntityUsingStrProductId)
			toReturn.Add(PurchaseReturnEntityUsingStrPurchaseReturnId)

			Return toReturn
		End Function

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: InventoryItem.</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False marks this return line as the foreign-key side, with InventoryItem holding
				' the primary key.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)
				' The item key comes first as the primary-key field and the line's product column
				' second as the foreign key.
				relation.AddEntityFieldPair(HelperClasses.InventoryItemFields.StrProductId, HelperClasses.PurchaseReturnDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", False)
				' True is passed only for the entity this class belongs to.
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnDetailEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: PurchaseReturn.</summary>
		Public Overridable ReadOnly Property PurchaseReturnEntityUsingStrPurchaseReturnId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "PurchaseReturn", False)
				' PurchaseReturnRelations uses this same field pair in its one-to-many relation,
				' so change both together.
				relation.AddEntityFieldPair(HelperClasses.PurchaseReturnFields.StrPurchaseReturnId, HelperClasses.PurchaseReturnDetailFields.StrPurchaseReturnId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnDetailEntity", True)
				Return relation
			End Get
		End Property
		
		''' <summary> Generic function which returns a relation from the passed-in type to the passed-in subtypeEntityName, it it exists. 
		''' If the passed-in type has no subtypes related to it, or the type itself is the subtype, null is returned.</summary>
		''' <param name="subTypeEntityName">Subtype name of the entity to get the subtype relation for. </param>
		''' <remarks>Is empty if the targeted entity has no subtypes. </remarks>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no subtypes; the argument is not used.
			Return Nothing
		End Function

		''' <summary> Generic function which returns the supertype RelationInfo for this entity.</summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
	
	End Class
End Namespace
