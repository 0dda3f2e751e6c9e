' The hand-written display helpers on the entity classes.
Public Class DisplayHelperTests
	Inherits DbTest

	''' <summary>
	''' A1 is active and not main; A2 is flagged main, A3 is inactive and A9 does not exist. Only A1
	''' yields its description, and each of the other three yields the same not-found text.
	''' </summary>
	<Fact> Public Sub AccountDescription_MainInactiveOrMissingAccount_GivesNotFound()
		Acc("A1", "Sales") : Acc("A2", "Group", "BlnMain", True) : Acc("A3", "Old", "BlnActive", False)
		Assert.Equal("Sales", (New CustomerEntity() With {.StrAccountId = "A1"}).StrAccountDescription)
		For Each id In {"A2", "A3", "A9"}
			Assert.Equal("Account NOT Found!", (New CustomerEntity() With {.StrAccountId = id}).StrAccountDescription)
		Next
	End Sub

	<Fact> Public Sub DetailLine_ItemDescriptionWithFallback_AndLineTotal()
		Saved(New InventoryItemEntity(), "StrProductId", "P1", "StrDescriptionEn", "Pen")
		Dim line As New CustomerSaleDetailEntity() With {.StrProductId = "P1", .DecSalesPrice = 10, .DecDiscount = 2, .DecQty = 3}
		Assert.Equal("Pen", line.StrDescriptionEn)
		' 24 = (10 - 2) * 3: the discount is taken off the unit price before it is multiplied by
		' the quantity.
		Assert.Equal(24.0, line.DecLineTotal)
		Assert.Equal("Item NOT Found!", (New CustomerSaleDetailEntity() With {.StrProductId = "P9"}).StrDescriptionEn)
	End Sub

	''' <summary>
	''' With debit 100 and credit 30, account type 1 gives debit minus credit (70) and type 2 gives
	''' credit minus debit (-70).
	''' </summary>
	<Fact> Public Sub AccountBalance_FollowsTheAccountType()
		Acc("D", "Cash", "IntAccountType", CByte(1), "DecTotalDebit", 100.0, "DecTotalCredit", 30.0)
		Acc("C", "Loan", "IntAccountType", CByte(2), "DecTotalDebit", 100.0, "DecTotalCredit", 30.0)
		Assert.Equal(70.0, (New PaymentVoucherEntity() With {.StrAccountId = "D"}).DecAccountBalance)
		Assert.Equal(-70.0, (New PaymentVoucherEntity() With {.StrAccountId = "C"}).DecAccountBalance)
	End Sub

	<Fact> Public Sub FormattedAccountName_And_TransactionTypeLookup()
		Assert.Equal("A1 - Sales", Acc("A1", "Sales").strFullAccountNameEn)
		Saved(New TransactionTypeEntity(), "StrTransactionType", "CustomerSale", "StrDescriptionEn", "Sale")
		' The type is stored as "CustomerSale" while the ledger row holds "CustomerSaleEntity", so
		' the lookup matches once the "Entity" suffix is dropped.
		Assert.Equal("Sale", (New GeneralLedgerEntity() With {.StrTransactionType = "CustomerSaleEntity"}).StrTrxTypeDescriptionEn)
		Assert.Equal("Type NOT Found!", (New GeneralLedgerEntity() With {.StrTransactionType = "Journal"}).StrTrxTypeDescriptionEn)
	End Sub

End Class
