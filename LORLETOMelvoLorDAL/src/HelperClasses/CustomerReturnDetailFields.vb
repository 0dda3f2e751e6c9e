' Exposes the ten columns of CustomerReturnDetailEntity as shared read-only EntityField
' properties. Each getter hands its CustomerReturnDetailFieldIndex member to
' EntityFieldFactory.Create and casts the result. The class holds no state, so any property may be
' read at any time. Its property names match those of CustomerQuotationDetailFields except for one
' extra member, so code written against one detail class carries over with care.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses

	''' <summary>Field Creation Class for entity CustomerReturnDetailEntity. </summary>
	Public Class CustomerReturnDetailFields
		Public Shared ReadOnly Property CntId as EntityField
			Get
				' CType fails with InvalidCastException if the factory's result is not an
				' EntityField. That holds for every getter in this class.
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.CntId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerReturnId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.StrCustomerReturnId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property IntLineNo as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property IntSort as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrProductId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.StrProductId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrUnitAbbreviation as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.StrUnitAbbreviation), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecQty as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.DecQty), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecSalesPrice as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.DecSalesPrice), EntityField)
			End Get
		End Property
		''' <summary>
		''' DecCostPrice is the one field this class has that CustomerQuotationDetailFields lacks.
		''' Code that reads it cannot be shared with quotation details as it stands.
		''' </summary>
		Public Shared ReadOnly Property DecCostPrice as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.DecCostPrice), EntityField)
			End Get
		End Property
		''' <summary>
		''' Like every getter here, this one returns the field built for its own index member and
		''' does no caching.
		''' </summary>
		Public Shared ReadOnly Property DecDiscount as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnDetailFieldIndex.DecDiscount), EntityField)
			End Get
		End Property

	End Class

End Namespace
