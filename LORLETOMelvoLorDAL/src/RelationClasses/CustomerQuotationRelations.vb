Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: CustomerQuotation. </summary>
	Public Class CustomerQuotationRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the CustomerQuotationEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' The first entry is the only 1:n relation in these classes. It starts at the
			' quotation and reaches its detail lines; the other three are m:1.
			Dim toReturn As System.Collections.Generic.List(Of IEntityRelation) = New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.CustomerQuotationDetailEntityUsingStrCustomerQuotationId)
			toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
			toReturn.Add(Me.EmployeeEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationEntity and CustomerQuotationDetailEntity over the 1:n relation they have, using the relation between the fields: CustomerQuotation.StrCustomerQuotationId - CustomerQuotationDetail.StrCustomerQuotationId</summary>
		Public Overridable ReadOnly Property CustomerQuotationDetailEntityUsingStrCustomerQuotationId() As IEntityRelation
			Get
				' OneToMany is passed with True because here the starting entity, the quotation,
				' is the primary-key side. The m:1 properties below pass False.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerQuotationDetail", True)
				' The pair order stays primary key first and foreign key second, as in the m:1
				' relations, even though this relation starts at the primary-key side.
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationFields.StrCustomerQuotationId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationDetailFields.StrCustomerQuotationId)
				' The flags are reversed from the m:1 properties because the quotation, which
				' always gets True, now sits on the primary-key side.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationDetailEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationEntity and CustomerEntity over the m:1 relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerQuotation.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Customer", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationEntity and EmployeeEntity over the m:1 relation they have, using the relation between the fields: Employee.StrEmployeeId - CustomerQuotation.StrSalesEmployeeId</summary>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				' The property name follows the foreign-key field StrSalesEmployeeId, not the
				' employee's key StrEmployeeId. A second link to Employee through another field
				' would therefore get its own property.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Employee", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: Warehouse.StrWarehouseId - CustomerQuotation.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Warehouse", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", True)

				Return relation
			End Get
		End Property

#End Region

		''' <summary>Gets the relation to the given sub type entity.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name to get the relation for. </param>
		''' <returns>found relation, or Nothing if not found. </returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' This always returns Nothing for any name, so no sub type relation is offered here.
			Return Nothing

		End Function

		''' <summary>Gets the relation to the super type entity.</summary>
		''' <returns>found relation, or Nothing if not found.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' This always returns Nothing, so callers must handle the lack of a super type
			' relation.
			Return Nothing
		End Function

	End Class
End Namespace
