Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerReturn. </summary>
	Public Class CustomerReturnRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Returns all IEntityRelation objects, for all relations the entity in this factory is involved in as a related entity.</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The 1:n link to the detail lines comes first, then the two m:1 links in which
			' CustomerReturn holds the key.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.CustomerReturnDetailEntityUsingStrCustomerReturnId)
			toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between CustomerReturn and CustomerReturnDetail over the 1:n relation they have, using the relation between the fields: CustomerReturn.StrCustomerReturnId - CustomerReturnDetail.StrCustomerReturnId</summary>
		Public Overridable ReadOnly Property CustomerReturnDetailEntityUsingStrCustomerReturnId() As IEntityRelation
			Get
				' True marks CustomerReturn as the primary-key side. The field pair is the one
				' used in CustomerReturnDetailRelations, read from the other end, so a change to
				' one needs the same change to the other.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReturnDetail", True)
				relation.AddEntityFieldPair(CustomerReturnFields.StrCustomerReturnId, CustomerReturnDetailFields.StrCustomerReturnId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnDetailEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerReturn and Customer over the m:1 relation they have, using the relation between the fields: CustomerReturn.StrCustomerId - Customer.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
			Get
				' This mirrors the 1:n relation over StrCustomerId in CustomerRelations. Here
				' False marks CustomerReturn as the foreign-key side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				' Customer's key stays first even though the relation starts from CustomerReturn.
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerReturnFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerReturn and Warehouse over the m:1 relation they have, using the relation between the fields: CustomerReturn.StrWarehouseId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
			Get
				' Each return records one warehouse through StrWarehouseId, and many returns may
				' share a warehouse.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerReturnFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing, whatever name is passed.
			Return Nothing
		End Function

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

	End Class
End Namespace
