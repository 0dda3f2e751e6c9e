' Typed views (the views of Schema.sql), the StockQuery typed list and dynamic lists with group-by and aggregates.
Public Class ListTests
	Inherits DbTest

	<Fact> Public Sub CustomerAllocationView_ComputesAmountDueFromSavedRows()
		Cust("C1")
		Saved(New CustomerSaleEntity(), "StrCustomerSaleId", "S1", "StrCustomerId", "C1", "DecTransactionDiscount", 4.0, "DecAmountAllocated", 12.0)
		Saved(New CustomerSaleDetailEntity(), "StrCustomerSaleId", "S1", "IntLineNo", 1, "DecSalesPrice", 10.0, "DecDiscount", 2.0, "DecQty", 3.0)
		' The second line sets no discount, and the expected 30 counts it as none: 5 * 2 = 10.
		Saved(New CustomerSaleDetailEntity(), "StrCustomerSaleId", "S1", "IntLineNo", 2, "DecSalesPrice", 5.0, "DecQty", 2.0)
		Dim view As New CustomerAllocationTypedView()
		Assert.True(view.Fill())
		Assert.Equal(1, view.Count)
		Assert.Equal("S1", view(0).StrTrxNo)
		Assert.Equal("Co C1", view(0).StrCompanyNameEn)
		' (10 - 2) * 3 + 5 * 2 - 4 = 30; AmountDue = 30 - 12.
		Assert.Equal(30.0, view(0).DecTrxAmount)
		' AmountDue is compared as a Decimal, while DecTrxAmount is compared as a Double.
		Assert.Equal(18D, view(0).AmountDue)
	End Sub

	''' <summary>
	''' P2 has no stock row and does not appear. P1 has two warehouse rows, which give two rows with
	''' quantities 5 + 7 = 12.
	''' </summary>
	<Fact> Public Sub StockQuery_JoinsItemAndStock_OneRowPerStockRow()
		Saved(New InventoryItemEntity(), "StrProductId", "P1", "StrDescriptionEn", "Pen")
		Saved(New InventoryItemEntity(), "StrProductId", "P2", "StrDescriptionEn", "Ink")
		Saved(New InventoryStockEntity(), "StrWarehouseId", "W1", "StrProductId", "P1", "DecQty", 5.0)
		Saved(New InventoryStockEntity(), "StrWarehouseId", "W2", "StrProductId", "P1", "DecQty", 7.0)
		Dim list As New StockQueryTypedList()
		Assert.True(list.Fill())
		Assert.Equal(2, list.Count)
		Assert.Equal(2, list.GetDbCount())
		Assert.All(list.Select(), Sub(r) Assert.Equal("Pen", r.StrDescriptionEn))
		Assert.Equal(12.0, list.Select().Sum(Function(r) r.DecQty))
	End Sub

	''' <summary>
	''' Customers are grouped by account: A1 sums 10 + 20 = 30 and A2 sums 5.
	''' </summary>
	<Fact> Public Sub DynamicList_AggregateWithGroupBy()
		Cust("C1", "A1", 10) : Cust("C2", "A1", 20) : Cust("C3", "A2", 5)
		Dim fields As IEntityFields = New ElementCreator().CreateResultsetFields(2)
		fields.DefineField(CustomerFields.StrAccountId, 0, "Account", "", AggregateFunction.None)
		fields.DefineField(CustomerFields.DecAmountAllocated, 1, "Total", "", AggregateFunction.Sum)
		Dim t As New DataTable()
		' Sorting on the group field fixes the row order as A1 and then A2, so the joined string
		' can be compared.
		Dim sort As New SortExpression(New SortClause(fields(0), SortOperator.Ascending))
		' The GroupByCollection holds only the account field, so the Sum in field 1 is computed
		' per account.
		Assert.True(New TypedListDAO().GetMultiAsDataTable(fields, t, 0, sort, Nothing, Nothing, True, New GroupByCollection(fields(0)), Nothing, 0, 0))
		Assert.Equal("A1:30,A2:5", String.Join(",", t.Rows.Cast(Of DataRow)().Select(Function(r) r("Account") & ":" & r("Total"))))
	End Sub

End Class
