Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerSale. </summary>
	Public Class CustomerSaleRelations
		''' <summary>Returns all relations of the entity CustomerSale as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new list on every call, so a caller can add or remove entries without
			' changing what later calls return. The one-to-many relation to detail rows comes
			' first, then the many-to-one relations.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CustomerSaleDetailEntityUsingStrCustomerSaleId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
			toReturn.Add(Me.EmployeeEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerSale' and 'CustomerSaleDetail', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CustomerSaleDetailEntityUsingStrCustomerSaleId() As IEntityRelation
			Get
				' The third argument is True because CustomerSale owns the primary key in this
				' relation. "CustomerSaleDetail" is the mapped field name on CustomerSale, so it
				' must match that member for prefetch paths to fill it.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerSaleDetail", True)
				' Pairs are always given primary-key field first and foreign-key field second. A
				' detail row joins to the sale whose StrCustomerSaleId equals its own
				' StrCustomerSaleId.
				relation.AddEntityFieldPair(CustomerSaleFields.StrCustomerSaleId, CustomerSaleDetailFields.StrCustomerSaleId)
				' True marks CustomerSale as the entity this class starts from. The flag follows
				' the owning entity, not the key side, as the many-to-one relations below show.
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", True)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleDetailEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerSale' and 'CashAccount', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' Many sales point at one cash account, so CustomerSale holds the foreign key and
				' the third argument is False.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CashAccount", False)
				' The order stays primary key then foreign key even though the relation starts
				' from CustomerSale, so CashAccount's key field comes first.
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerSaleFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerSale' and 'Customer', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
			Get
				' Each read builds a new EntityRelation, so changes made to one returned instance
				' do not carry into the next read.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerSaleFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerSale' and 'Employee', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False)
				' The sale's StrSalesEmployeeId is matched against the employee's StrEmployeeId,
				' so the two columns need not share a name.
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerSaleFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerSale' and 'Warehouse', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, CustomerSaleFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined for CustomerSale, so every name yields Nothing,
			' including unknown ones.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype, if any.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Nothing means there is no supertype to join through.
			Return Nothing
		End Function

		#Region "Included Code"

		#End Region

	End Class
End Namespace
