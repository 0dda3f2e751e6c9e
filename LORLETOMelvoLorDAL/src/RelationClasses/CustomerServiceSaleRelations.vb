Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerServiceSale. </summary>
	Public Class CustomerServiceSaleRelations
		''' <summary>Returns all relations of the entity CustomerServiceSale as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list is built per call. Unlike CustomerSale, no one-to-many relation is
			' listed, so only the cash account, customer and sales employee are reachable through
			' this class.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
			toReturn.Add(Me.EmployeeEntityUsingStrSalesEmployeeId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerServiceSale' and 'CashAccount', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' The service sale holds the foreign key and CashAccount is the primary-key side,
				' so the relation is ManyToOne and the third argument is False.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CashAccount", False)
				' The primary-key field goes first and the foreign-key field second. This order
				' comes from the key roles, not from which entity the relation starts at.
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerServiceSaleFields.StrCashAccountId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
				' True marks CustomerServiceSale as the owning entity, even though it is the
				' foreign-key side.
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerServiceSale' and 'Customer', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerServiceSaleFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'CustomerServiceSale' and 'Employee', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False)
				' Joins the service sale's StrSalesEmployeeId to the employee's StrEmployeeId.
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerServiceSaleFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined, so any name yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype, if any.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#Region "Included Code"

		#End Region

	End Class
End Namespace
