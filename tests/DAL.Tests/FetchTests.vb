' Entity collections: filtered, sorted and paged lists, the many-to-one fetches (also of the two added collections),
' lazy navigation, many-to-many, prefetch paths, scalars and counts, bulk update and delete.
Public Class FetchTests
	Inherits DbTest

	''' <summary>
	''' Sort on customer id in the given direction, shared by the tests below.
	''' </summary>
	Private Shared Function ById(op As SortOperator) As SortExpression
		Return New SortExpression(New SortClause(CustomerFields.StrCustomerId, op))
	End Function

	<Fact> Public Sub GetMulti_FilterSortLimitPaging()
		' Ids are inserted out of order so that only the sort can produce an ordered result.
		For Each id In {"C3", "C1", "C4", "C2"}
			Cust(id)
		Next
		Dim notC4 = Filter(CustomerFields.StrCustomerId, ComparisonOperator.NotEqual, "C4")
		Dim cs As New CustomerCollection()
		' A limit of 0 returns every matching row: C4 is filtered out and the rest come in
		' descending order.
		Assert.True(cs.GetMulti(notC4, 0, ById(SortOperator.Descending), Nothing, 0, 0))
		Assert.Equal("C3,C2,C1", Keys(cs))
		' A limit of 2 applies after the ascending sort, keeping C1 and C2.
		cs.GetMulti(notC4, 2, ById(SortOperator.Ascending), Nothing, 0, 0)
		Assert.Equal("C1,C2", Keys(cs))
		' Page 2 with page size 3 over C1..C4 holds only the fourth row.
		cs.GetMulti(Nothing, 0, ById(SortOperator.Ascending), Nothing, 2, 3)
		Assert.Equal("C4", Keys(cs))
	End Sub

	<Fact> Public Sub GetMultiManyToOne_RestrictsToTheParent_AllNothingRestrictsNothing()
		Dim a1 = Acc("A1", "Sales")
		Acc("A2", "Loans")
		Cust("C1", "A1") : Cust("C2", "A2") : Cust("C3", "A1")
		Dim cs As New CustomerCollection()
		' Passing account A1 keeps only the customers that reference it; passing Nothing on the
		' next call applies no restriction.
		cs.GetMultiManyToOne(a1, 0, ById(SortOperator.Ascending), Nothing)
		Assert.Equal("C1,C3", Keys(cs))
		cs.GetMultiManyToOne(Nothing, 0, ById(SortOperator.Ascending), Nothing)
		Assert.Equal("C1,C2,C3", Keys(cs))
	End Sub

	<Fact> Public Sub NewCollections_GetMultiManyToOne_ReturnTheChildrenOfAParent()
		Dim c1 = Cust("C1"), c2 = Cust("C2")
		For Each id In {"1", "2"}
			Saved(New CustomerPaymentVoucherEntity(), "StrCustomerPaymentVoucherId", "P" & id, "StrCustomerId", "C" & id)
			Saved(New CustomerQuotationEntity(), "StrCustomerQuotationId", "Q" & id, "StrCustomerId", "C" & id)
		Next
		Dim pv As New CustomerPaymentVoucherCollection()
		' The two collections take different parameter lists: the customer is the fifth argument
		' of the payment-voucher form and the first of the quotation form.
		pv.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, c2, Nothing)
		Assert.Equal("P2", Keys(pv))
		Dim q As New CustomerQuotationCollection()
		q.GetMultiManyToOne(c1, Nothing, Nothing)
		Assert.Equal("Q1", Keys(q))
	End Sub

	<Fact> Public Sub GetMultiAsDataTable_ReturnsRows()
		Cust("C1") : Cust("C2")
		' The shared method returns a DataTable whose columns are named after the entity fields.
		Dim t = CustomerCollection.GetMultiAsDataTable(Filter(CustomerFields.StrCustomerId, ComparisonOperator.Equal, "C2"), 0, Nothing)
		Assert.Equal(1, t.Rows.Count)
		Assert.Equal("Co C2", CStr(t.Rows(0)("StrCompanyNameEn")))
	End Sub

	''' <summary>
	''' C3 points to account A9, which is never saved, so its Account is a new entity rather than
	''' Nothing.
	''' </summary>
	<Fact> Public Sub LazyNavigation_ManyToOne_OneToMany_MissingParentGivesNewEntity()
		Acc("A1", "Sales")
		Cust("C1", "A1") : Cust("C2", "A1") : Cust("C3", "A9")
		Assert.Equal("Sales", New CustomerEntity("C1").Account.StrDescriptionEn)
		Assert.Equal(2, New AccountEntity("A1").Customer.Count)
		Dim missing = New CustomerEntity("C3").Account
		Assert.NotNull(missing)
		Assert.True(missing.IsNew)
	End Sub

	''' <summary>
	''' C1 has vouchers in USD and EUR, and GBP appears only on C2's voucher. The keys are sorted
	''' before comparing because the fetch order is not fixed.
	''' </summary>
	<Fact> Public Sub ManyToMany_ThroughIntermediateTable()
		For Each cur In {"USD", "EUR", "GBP"}
			Saved(New CurrencyEntity(), "StrCurrencyId", cur)
		Next
		Cust("C1") : Cust("C2")
		Saved(New CustomerReceiptVoucherEntity(), "StrCustomerReceiptVoucherId", "R1", "StrCustomerId", "C1", "StrCurrencyId", "USD")
		Saved(New CustomerReceiptVoucherEntity(), "StrCustomerReceiptVoucherId", "R2", "StrCustomerId", "C1", "StrCurrencyId", "EUR")
		Saved(New CustomerReceiptVoucherEntity(), "StrCustomerReceiptVoucherId", "R3", "StrCustomerId", "C2", "StrCurrencyId", "GBP")
		Dim currencies = New CustomerEntity("C1").GetMultiCurrencyCollectionViaCustomerReceiptVoucher(True)
		Assert.Equal("EUR,USD", String.Join(",", Keys(currencies).Split(","c).OrderBy(Function(s) s)))
	End Sub

	<Fact> Public Sub PrefetchPath_FillsTheRelatedCollection()
		Saved(New AssetPurchaseEntity(), "StrAssetPurchaseId", "P1")
		Saved(New AssetPurchaseEntity(), "StrAssetPurchaseId", "P2")
		' Lines are inserted out of order and mixed across both purchases, so P2's line must not
		' appear in P1's set.
		For Each line In {("P1", 1), ("P1", 2), ("P2", 1), ("P1", 3)}
			Saved(New AssetPurchaseDetailEntity(), "StrAssetPurchaseId", line.Item1, "IntLineNo", line.Item2)
		Next
		Dim path As New PrefetchPath(CInt(EntityType.AssetPurchaseEntity))
		path.Add(AssetPurchaseEntity.PrefetchPathAssetPurchaseDetail)
		Dim p As New AssetPurchaseEntity("P1", path)
		' Rows gone: what the entity holds now can only come from the prefetch.
		Call New AssetPurchaseDetailCollection().DeleteMulti()
		' The expected "1,2,3" therefore comes from the lines loaded with P1, sorted by line
		' number.
		Assert.Equal("1,2,3", String.Join(",", p.AssetPurchaseDetail.Cast(Of AssetPurchaseDetailEntity)().Select(Function(d) d.IntLineNo).OrderBy(Function(n) n)))
	End Sub

	<Fact> Public Sub GetScalar_Aggregate_And_GetDbCount()
		Cust("C1", Nothing, 10) : Cust("C2", Nothing, 20) : Cust("C3", Nothing, 30)
		Dim cs As New CustomerCollection()
		' 10 + 20 + 30 = 60.
		Assert.Equal(60.0, CDbl(cs.GetScalar(CustomerFieldIndex.DecAmountAllocated, AggregateFunction.Sum)))
		' Only 20 and 30 exceed 15, so the count is 2.
		Assert.Equal(2, cs.GetDbCount(Filter(CustomerFields.DecAmountAllocated, ComparisonOperator.GreaterThan, 15.0)))
	End Sub

	<Fact> Public Sub UpdateMulti_DeleteMulti_AndManyToOneForms()
		Dim a1 = Acc("A1", "Sales")
		Acc("A2", "Loans")
		Cust("C1", "A1") : Cust("C2", "A1") : Cust("C3", "A2")
		Dim cs As New CustomerCollection()
		' Only C1 and C2 belong to A1. The update sets StrCountry, leaves their other columns such
		' as the company name as they were, and does not touch C3.
		Assert.Equal(2, cs.UpdateMultiManyToOne(New CustomerEntity() With {.StrCountry = "JO"}, a1))
		Dim c1 As New CustomerEntity("C1")
		Assert.Equal("JO", c1.StrCountry)
		Assert.Equal("Co C1", c1.StrCompanyNameEn)
		Assert.Equal("", New CustomerEntity("C3").StrCountry)
		' With Nothing as the parent, every customer is updated: 3 rows.
		Assert.Equal(3, cs.UpdateMultiManyToOne(New CustomerEntity() With {.StrRemarks = "all"}, Nothing))
		Assert.Equal(1, cs.UpdateMulti(New CustomerEntity() With {.StrRemarks = "three"}, Filter(CustomerFields.StrCustomerId, ComparisonOperator.Equal, "C3")))
		Assert.Equal("three", New CustomerEntity("C3").StrRemarks)
		Assert.Equal(1, cs.DeleteMulti(Filter(CustomerFields.StrCustomerId, ComparisonOperator.Equal, "C3")))
		' After C3 is deleted, DeleteMultiManyToOne(Nothing) removes the remaining two, and the
		' count drops to 0.
		Assert.Equal(2, cs.DeleteMultiManyToOne(Nothing))
		Assert.Equal(0, cs.GetDbCount(Nothing))
	End Sub

End Class
