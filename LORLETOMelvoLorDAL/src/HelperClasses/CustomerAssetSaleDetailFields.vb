Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory

Namespace HelperClasses
	''' <summary>Field Creation Class for entity CustomerAssetSaleDetailEntity</summary>
	Public Class CustomerAssetSaleDetailFields
		''' <summary>Creates a new CustomerAssetSaleDetailFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.CntId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Cnt_id</returns>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Like the header class, each property calls Create on every read and casts with
				' CType, so a return that is not an EntityField fails with InvalidCastException
				' only when the property is used.
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_customer_asset_sale_id</returns>
		Public Shared ReadOnly Property StrCustomerAssetSaleId() As EntityField
			Get
				' This shares its name with CustomerAssetSaleFields.StrCustomerAssetSaleId but is
				' built from CustomerAssetSaleDetailFieldIndex, so it names the detail entity's
				' column. Comparing a header to its lines takes this field together with the
				' header class's one.
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.IntLineNo field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Int_line_no</returns>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.IntSort field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Int_sort</returns>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.StrAssetId field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_asset_id</returns>
		Public Shared ReadOnly Property StrAssetId() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.StrAssetId), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.StrUnitAbbreviation field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Str_unit_abbreviation</returns>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.StrUnitAbbreviation), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.DecQty field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_qty</returns>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.DecQty), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.DecSalesPrice field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_sales_price</returns>
		Public Shared ReadOnly Property DecSalesPrice() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.DecSalesPrice), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.DecCostPrice field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_cost_price</returns>
		Public Shared ReadOnly Property DecCostPrice() As EntityField
			Get
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.DecCostPrice), EntityField)
			End Get
		End Property
		''' <summary>Gets the CustomerAssetSaleDetailFieldIndex.DecDiscount field index</summary>
		''' <returns>An EntityField Object referencing a new instance of Dec_discount</returns>
		Public Shared ReadOnly Property DecDiscount() As EntityField
			Get
				' DecDiscount is the per-line column, distinct from the header's
				' DecTransactionDiscount. A query over both entities has to name each one
				' explicitly.
				Return CType(Create(CustomerAssetSaleDetailFieldIndex.DecDiscount), EntityField)
			End Get
		End Property
	End Class

End Namespace
