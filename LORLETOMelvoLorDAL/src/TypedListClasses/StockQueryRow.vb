Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace TypedListClasses
	''' <summary>Typed datarow for the typed datatable StockQuery</summary>
	Public Class StockQueryRow
		Inherits DataRow
		''' <summary>
		''' This holds the column objects of the owning table. It is set only in the constructor and
		''' is never Nothing after construction succeeds.
		''' </summary>
		Private _parent As StockQueryTypedList

		''' <summary>
		''' Only the table's row-building machinery supplies a DataRowBuilder, so rows are obtained
		''' from the parent table rather than created directly.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' The owning table is cast once and cached because every accessor reads its column
			' objects through it. CType throws InvalidCastException if the row belongs to a table
			' that is not a StockQueryTypedList.
			Me._parent = CType(Me.Table, StockQueryTypedList)
		End Sub

		''' <summary>Gets / sets value of StrWarehouseId</summary>
		Public Property StrWarehouseId() As String
			Get
				' DBNull is checked before casting because CType on DBNull.Value throws
				' InvalidCastException. Every getter in this row follows the same check-then-cast
				' order.
				If Me.IsStrWarehouseIdNull() Then
					' An empty column reads as whatever TypeDefaultValue supplies for String.
					' Callers that must tell an empty column from a stored value need
					' IsStrWarehouseIdNull.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrWarehouseIdColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				' The value goes through the DataRow indexer, so the table's column-changing
				' events and constraints apply to every write.
				Me(Me._parent.StrWarehouseIdColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrWarehouseId is DBNull.Value, false otherwise</summary>
		Public Function IsStrWarehouseIdNull() As Boolean
			' This is the only reliable test for an empty column, because the property getter
			' hides DBNull behind a default value.
			Return Me.IsNull(Me._parent.StrWarehouseIdColumn)
		End Function
		''' <summary>Sets the value of column StrWarehouseId to DBNull.Value</summary>
		Public Sub SetStrWarehouseIdNull()
			' The typed setter cannot store DBNull, so clearing a column always goes through this
			' method.
			Me(Me._parent.StrWarehouseIdColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of StrProductId</summary>
		Public Property StrProductId() As String
			Get
				If Me.IsStrProductIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrProductIdColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StrProductIdColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrProductId is DBNull.Value, false otherwise</summary>
		Public Function IsStrProductIdNull() As Boolean
			Return Me.IsNull(Me._parent.StrProductIdColumn)
		End Function
		''' <summary>Sets the value of column StrProductId to DBNull.Value</summary>
		Public Sub SetStrProductIdNull()
			Me(Me._parent.StrProductIdColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecQty</summary>
		Public Property DecQty() As Double
			Get
				' For numeric columns, an empty column and a stored value equal to the type
				' default read the same. IsDecQtyNull tells them apart.
				If Me.IsDecQtyNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					' CType from Object uses Visual Basic runtime conversion, so a boxed Decimal
					' or Integer in the column is converted to Double instead of failing an exact
					' unbox.
					Return CType(Me(Me._parent.DecQtyColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				' A Double parameter can never be Nothing, so this setter always stores a number.
				' Use SetDecQtyNull to clear the column.
				Me(Me._parent.DecQtyColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecQty is DBNull.Value, false otherwise</summary>
		Public Function IsDecQtyNull() As Boolean
			Return Me.IsNull(Me._parent.DecQtyColumn)
		End Function
		''' <summary>Sets the value of column DecQty to DBNull.Value</summary>
		Public Sub SetDecQtyNull()
			Me(Me._parent.DecQtyColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecLastCostPrice</summary>
		Public Property DecLastCostPrice() As Double
			Get
				If Me.IsDecLastCostPriceNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecLastCostPriceColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecLastCostPriceColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecLastCostPrice is DBNull.Value, false otherwise</summary>
		Public Function IsDecLastCostPriceNull() As Boolean
			Return Me.IsNull(Me._parent.DecLastCostPriceColumn)
		End Function
		''' <summary>Sets the value of column DecLastCostPrice to DBNull.Value</summary>
		Public Sub SetDecLastCostPriceNull()
			Me(Me._parent.DecLastCostPriceColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of StrProductCategory</summary>
		Public Property StrProductCategory() As String
			Get
				If Me.IsStrProductCategoryNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrProductCategoryColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StrProductCategoryColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrProductCategory is DBNull.Value, false otherwise</summary>
		Public Function IsStrProductCategoryNull() As Boolean
			Return Me.IsNull(Me._parent.StrProductCategoryColumn)
		End Function
		''' <summary>Sets the value of column StrProductCategory to DBNull.Value</summary>
		Public Sub SetStrProductCategoryNull()
			Me(Me._parent.StrProductCategoryColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of StrManufacturerId</summary>
		Public Property StrManufacturerId() As String
			Get
				If Me.IsStrManufacturerIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrManufacturerIdColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StrManufacturerIdColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrManufacturerId is DBNull.Value, false otherwise</summary>
		Public Function IsStrManufacturerIdNull() As Boolean
			Return Me.IsNull(Me._parent.StrManufacturerIdColumn)
		End Function
		''' <summary>Sets the value of column StrManufacturerId to DBNull.Value</summary>
		Public Sub SetStrManufacturerIdNull()
			Me(Me._parent.StrManufacturerIdColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecAverageCostPrice</summary>
		Public Property DecAverageCostPrice() As Double
			Get
				If Me.IsDecAverageCostPriceNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecAverageCostPriceColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecAverageCostPriceColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecAverageCostPrice is DBNull.Value, false otherwise</summary>
		Public Function IsDecAverageCostPriceNull() As Boolean
			Return Me.IsNull(Me._parent.DecAverageCostPriceColumn)
		End Function
		''' <summary>Sets the value of column DecAverageCostPrice to DBNull.Value</summary>
		Public Sub SetDecAverageCostPriceNull()
			Me(Me._parent.DecAverageCostPriceColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecPriceLevel1</summary>
		Public Property DecPriceLevel1() As Double
			Get
				' The price-level columns follow the numeric pattern. An empty column reads as the
				' Double default, so a missing price looks like a stored default unless
				' IsDecPriceLevel1Null is checked.
				If Me.IsDecPriceLevel1Null() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecPriceLevel1Column), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecPriceLevel1Column) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecPriceLevel1 is DBNull.Value, false otherwise</summary>
		Public Function IsDecPriceLevel1Null() As Boolean
			Return Me.IsNull(Me._parent.DecPriceLevel1Column)
		End Function
		''' <summary>Sets the value of column DecPriceLevel1 to DBNull.Value</summary>
		Public Sub SetDecPriceLevel1Null()
			Me(Me._parent.DecPriceLevel1Column) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecPriceLevel2</summary>
		Public Property DecPriceLevel2() As Double
			Get
				If Me.IsDecPriceLevel2Null() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecPriceLevel2Column), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecPriceLevel2Column) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecPriceLevel2 is DBNull.Value, false otherwise</summary>
		Public Function IsDecPriceLevel2Null() As Boolean
			Return Me.IsNull(Me._parent.DecPriceLevel2Column)
		End Function
		''' <summary>Sets the value of column DecPriceLevel2 to DBNull.Value</summary>
		Public Sub SetDecPriceLevel2Null()
			Me(Me._parent.DecPriceLevel2Column) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecMaximumDiscount</summary>
		Public Property DecMaximumDiscount() As Double
			Get
				' An empty discount limit reads as the Double default. Code applying the limit
				' should check IsDecMaximumDiscountNull before treating the value as set.
				If Me.IsDecMaximumDiscountNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecMaximumDiscountColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecMaximumDiscountColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecMaximumDiscount is DBNull.Value, false otherwise</summary>
		Public Function IsDecMaximumDiscountNull() As Boolean
			Return Me.IsNull(Me._parent.DecMaximumDiscountColumn)
		End Function
		''' <summary>Sets the value of column DecMaximumDiscount to DBNull.Value</summary>
		Public Sub SetDecMaximumDiscountNull()
			Me(Me._parent.DecMaximumDiscountColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecQuantityOnHand</summary>
		Public Property DecQuantityOnHand() As Double
			Get
				If Me.IsDecQuantityOnHandNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecQuantityOnHandColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecQuantityOnHandColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecQuantityOnHand is DBNull.Value, false otherwise</summary>
		Public Function IsDecQuantityOnHandNull() As Boolean
			Return Me.IsNull(Me._parent.DecQuantityOnHandColumn)
		End Function
		''' <summary>Sets the value of column DecQuantityOnHand to DBNull.Value</summary>
		Public Sub SetDecQuantityOnHandNull()
			Me(Me._parent.DecQuantityOnHandColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecReorderQuantity</summary>
		Public Property DecReorderQuantity() As Double
			Get
				If Me.IsDecReorderQuantityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecReorderQuantityColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecReorderQuantityColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecReorderQuantity is DBNull.Value, false otherwise</summary>
		Public Function IsDecReorderQuantityNull() As Boolean
			Return Me.IsNull(Me._parent.DecReorderQuantityColumn)
		End Function
		''' <summary>Sets the value of column DecReorderQuantity to DBNull.Value</summary>
		Public Sub SetDecReorderQuantityNull()
			Me(Me._parent.DecReorderQuantityColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of DecQuantityOnOrder</summary>
		Public Property DecQuantityOnOrder() As Double
			Get
				If Me.IsDecQuantityOnOrderNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(Me._parent.DecQuantityOnOrderColumn), Double)
				End If
			End Get
			Set(ByVal value As Double)
				Me(Me._parent.DecQuantityOnOrderColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column DecQuantityOnOrder is DBNull.Value, false otherwise</summary>
		Public Function IsDecQuantityOnOrderNull() As Boolean
			Return Me.IsNull(Me._parent.DecQuantityOnOrderColumn)
		End Function
		''' <summary>Sets the value of column DecQuantityOnOrder to DBNull.Value</summary>
		Public Sub SetDecQuantityOnOrderNull()
			Me(Me._parent.DecQuantityOnOrderColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of BlnActive</summary>
		Public Property BlnActive() As Boolean
			Get
				' A DBNull flag reads as the Boolean default, so an unknown state is
				' indistinguishable from a stored default here. Check IsBlnActiveNull when that
				' difference matters.
				If Me.IsBlnActiveNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Boolean)), Boolean)
				Else
					Return CType(Me(Me._parent.BlnActiveColumn), Boolean)
				End If
			End Get
			Set(ByVal value As Boolean)
				' A Boolean parameter cannot carry an empty state. SetBlnActiveNull is the only
				' way to clear this column.
				Me(Me._parent.BlnActiveColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column BlnActive is DBNull.Value, false otherwise</summary>
		Public Function IsBlnActiveNull() As Boolean
			Return Me.IsNull(Me._parent.BlnActiveColumn)
		End Function
		''' <summary>Sets the value of column BlnActive to DBNull.Value</summary>
		Public Sub SetBlnActiveNull()
			Me(Me._parent.BlnActiveColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of StrDescriptionEn</summary>
		Public Property StrDescriptionEn() As String
			Get
				' The description columns are independent. Clearing or setting one never touches
				' the other.
				If Me.IsStrDescriptionEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrDescriptionEnColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StrDescriptionEnColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrDescriptionEn is DBNull.Value, false otherwise</summary>
		Public Function IsStrDescriptionEnNull() As Boolean
			Return Me.IsNull(Me._parent.StrDescriptionEnColumn)
		End Function
		''' <summary>Sets the value of column StrDescriptionEn to DBNull.Value</summary>
		Public Sub SetStrDescriptionEnNull()
			Me(Me._parent.StrDescriptionEnColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of StrDescriptionAr</summary>
		Public Property StrDescriptionAr() As String
			Get
				If Me.IsStrDescriptionArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StrDescriptionArColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StrDescriptionArColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column StrDescriptionAr is DBNull.Value, false otherwise</summary>
		Public Function IsStrDescriptionArNull() As Boolean
			Return Me.IsNull(Me._parent.StrDescriptionArColumn)
		End Function
		''' <summary>Sets the value of column StrDescriptionAr to DBNull.Value</summary>
		Public Sub SetStrDescriptionArNull()
			Me(Me._parent.StrDescriptionArColumn) = Convert.DBNull
		End Sub

		''' <summary>Gets / sets value of BlnNonStockItem</summary>
		Public Property BlnNonStockItem() As Boolean
			Get
				' This follows the same rule as BlnActive. An empty column reads as the Boolean
				' default, and IsBlnNonStockItemNull is needed to detect it.
				If Me.IsBlnNonStockItemNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Boolean)), Boolean)
				Else
					Return CType(Me(Me._parent.BlnNonStockItemColumn), Boolean)
				End If
			End Get
			Set(ByVal value As Boolean)
				Me(Me._parent.BlnNonStockItemColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in column BlnNonStockItem is DBNull.Value, false otherwise</summary>
		Public Function IsBlnNonStockItemNull() As Boolean
			Return Me.IsNull(Me._parent.BlnNonStockItemColumn)
		End Function
		''' <summary>Sets the value of column BlnNonStockItem to DBNull.Value</summary>
		Public Sub SetBlnNonStockItemNull()
			Me(Me._parent.BlnNonStockItemColumn) = Convert.DBNull
		End Sub

	End Class


End Namespace
