Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerSaleDetail. </summary>
	Public Class CustomerSaleDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Returns all IEntityRelation objects, for all relations the entity in this factory is involved in as a related entity.</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations are m:1 with CustomerSaleDetail holding the foreign keys. A new list
			' is built on each call.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.CustomerSaleEntityUsingStrCustomerSaleId)
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between CustomerSaleDetail and CustomerSale over the m:1 relation they have, using the relation between the fields: CustomerSaleDetail.StrCustomerSaleId - CustomerSale.StrCustomerSaleId</summary>
		Public Overridable ReadOnly Property CustomerSaleEntityUsingStrCustomerSaleId() As IEntityRelation
			Get
				' False marks CustomerSaleDetail as the foreign-key side: a sale has many lines,
				' and each line names its sale through StrCustomerSaleId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CustomerSale", False)
				' The sale's key field comes first. The library takes the primary-key side from
				' this order, not from the field names.
				relation.AddEntityFieldPair(CustomerSaleFields.StrCustomerSaleId, CustomerSaleDetailFields.StrCustomerSaleId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleDetailEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerSaleDetail and InventoryItem over the m:1 relation they have, using the relation between the fields: CustomerSaleDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' Same shape as the return-line link to InventoryItem: each sale line names one
				' stock item through StrProductId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerSaleDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleDetailEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing for any name passed.
			Return Nothing
		End Function

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

	End Class
End Namespace
