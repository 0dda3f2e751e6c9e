Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity <see cref="CustomerSaleDetailEntity"/></summary>
Public Class CustomerSaleDetailFields
	''' <summary>Creates a new CustomerSaleDetailFields instance.</summary>
	Public Sub New()

	End Sub


	''' <summary>Retrieves the field object to reference the field CntId</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Each getter passes the CustomerSaleDetailFieldIndex member named like the property.
			' A wrong member compiles and silently filters or sorts on another column. CType
			' throws InvalidCastException if the factory result is not an EntityField.
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.CntId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrCustomerSaleId</summary>
	Public Shared ReadOnly Property StrCustomerSaleId() As EntityField
		Get
			' This shares its name with CustomerSaleFields.StrCustomerSaleId, but it is built from
			' the detail index. In a predicate on detail rows, use this field and not the sale's.
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.StrCustomerSaleId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field IntLineNo</summary>
	Public Shared ReadOnly Property IntLineNo() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.IntLineNo), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field IntSort</summary>
	Public Shared ReadOnly Property IntSort() As EntityField
		Get
			' IntSort is a separate field from IntLineNo. Ordering by one does not order by the
			' other.
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.IntSort), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrProductId</summary>
	Public Shared ReadOnly Property StrProductId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.StrProductId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrUnitAbbreviation</summary>
	Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.StrUnitAbbreviation), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecQty</summary>
	Public Shared ReadOnly Property DecQty() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.DecQty), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecSalesPrice</summary>
	Public Shared ReadOnly Property DecSalesPrice() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.DecSalesPrice), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecCostPrice</summary>
	Public Shared ReadOnly Property DecCostPrice() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.DecCostPrice), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DecDiscount</summary>
	Public Shared ReadOnly Property DecDiscount() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(CustomerSaleDetailFieldIndex.DecDiscount), EntityField)
		End Get
	End Property


End Class
End Namespace
