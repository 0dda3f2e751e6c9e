' Exposes every column of CustomerQuotationDetailEntity as a shared read-only EntityField, so
' query code can name a field without holding an entity instance. Each getter passes its own
' CustomerQuotationDetailFieldIndex member to EntityFieldFactory.Create and casts the result. The
' class keeps no state, so the properties can be read in any order and from any caller.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses

	''' <summary>Field Creation Class for entity CustomerQuotationDetailEntity. </summary>
	Public Class CustomerQuotationDetailFields
		Public Shared ReadOnly Property CntId as EntityField
			Get
				' CType throws InvalidCastException at run time if the factory hands back
				' something that is not an EntityField, and nothing in this getter catches it.
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.CntId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerQuotationId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property IntLineNo as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property IntSort as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrProductId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.StrProductId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrUnitAbbreviation as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.StrUnitAbbreviation), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecQty as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.DecQty), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecSalesPrice as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.DecSalesPrice), EntityField)
			End Get
		End Property
		''' <summary>
		''' Every getter calls the factory again on each read and caches nothing in this class, so
		''' keep the result in a local when one field is used several times in the same expression.
		''' </summary>
		Public Shared ReadOnly Property DecDiscount as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationDetailFieldIndex.DecDiscount), EntityField)
			End Get
		End Property

	End Class

End Namespace
