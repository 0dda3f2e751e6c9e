Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerReturnDetail. </summary>
	Public Class CustomerReturnDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Returns all IEntityRelation objects, for all relations the entity in this factory is involved in as a related entity.</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations are m:1 with CustomerReturnDetail on the foreign-key side. A new list
			' is built on each call.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.CustomerReturnEntityUsingStrCustomerReturnId)
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between CustomerReturnDetail and CustomerReturn over the m:1 relation they have, using the relation between the fields: CustomerReturnDetail.StrCustomerReturnId - CustomerReturn.StrCustomerReturnId</summary>
		Public Overridable ReadOnly Property CustomerReturnEntityUsingStrCustomerReturnId() As IEntityRelation
			Get
				' False marks CustomerReturnDetail, the starting entity, as the foreign-key side,
				' so many detail lines belong to one return. The field pair must match the 1:n
				' relation in CustomerReturnRelations, which joins the same two
				' StrCustomerReturnId columns from the other end.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CustomerReturn", False)
				relation.AddEntityFieldPair(CustomerReturnFields.StrCustomerReturnId, CustomerReturnDetailFields.StrCustomerReturnId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnDetailEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerReturnDetail and InventoryItem over the m:1 relation they have, using the relation between the fields: CustomerReturnDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)
				' InventoryItem's key field comes first as the primary-key side. The line's
				' StrProductId is the foreign key, so each return line names one stock item.
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerReturnDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnDetailEntity", true)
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
