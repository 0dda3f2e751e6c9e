' Describes how a CustomerAssetSale row relates to other entities: one sale owns many
' CustomerAssetSaleDetail rows, and each sale points to one CashAccount, one Customer, one
' Employee and one Warehouse. Each property builds a new relation object whenever it is read.
' GetAllRelations collects all five, with the one-to-many link first. That link pairs the same
' fields as the many-to-one link in CustomerAssetSaleDetailRelations, seen from the other end. No
' supertype or subtype relation is defined.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerAssetSale. </summary>
	Public Class CustomerAssetSaleRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' The list holds five entries in a fixed order, each read through Me so that subclass
        ''' overrides are used. Every call returns new objects, so a caller can alter them without
        ''' affecting the next call.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId)
            toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
            toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
            toReturn.Add(Me.EmployeeEntityUsingStrSalesEmployeeId)
            toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and CustomerAssetSaleDetailEntity over the 1:n relation they have, using the relation between the fields: CustomerAssetSale.StrCustomerAssetSaleId - CustomerAssetSaleDetail.StrCustomerAssetSaleId</summary>
		Public Overridable ReadOnly Property CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    ' Unlike the four many-to-one properties below, which pair ManyToOne with False,
			    ' this one pairs OneToMany with True; the type and the flag change together in
			    ' every property of these classes.
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerAssetSaleDetail", True)
				' The sale's key comes first and the detail's foreign key second, the same order
				' the many-to-one view uses. A sale with StrCustomerAssetSaleId "S1" gathers every
				' detail whose StrCustomerAssetSaleId is "S1", which may be none or many.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrCustomerAssetSaleId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleDetailFields.StrCustomerAssetSaleId)
				' The True flag sits on the primary-key side here because CustomerAssetSale, the
				' entity these relations are built for, is on that side. In the many-to-one
				' properties below it moves to the foreign-key side for the same reason.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", True)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleDetailEntity", false)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: CustomerAssetSale.StrCashAccountId - CashAccount.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CashAccount", False)
				' CashAccount's key comes first and the sale's StrCashAccountId second; many sales
				' may carry the same cash account ID.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and CustomerEntity over the m:1 relation they have, using the relation between the fields: CustomerAssetSale.StrCustomerId - Customer.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and EmployeeEntity over the m:1 relation they have, using the relation between the fields: CustomerAssetSale.StrSalesEmployeeId - Employee.StrEmployeeId</summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSalesEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False)
				' The field names differ: the sale's StrSalesEmployeeId holds an Employee's
				' StrEmployeeId. The join therefore matches by value, so StrSalesEmployeeId "E7"
				' finds the Employee whose StrEmployeeId is "E7".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: CustomerAssetSale.StrWarehouseId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' The sale holds the foreign key StrWarehouseId, so every sale naming warehouse
				' "W1" joins that one Warehouse row.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", True)
				return relation
			End Get
		End Property

        ''' <summary>
        ''' subTypeEntityName is never read; every name yields Nothing, so a caller asking for a
        ''' subtype link must handle Nothing.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Returns Nothing on every call, since no supertype link is defined for this entity.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
