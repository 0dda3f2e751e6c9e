' Transactions: commit, rollback leaving nothing, and the COM+ transaction through DbUtilsComPlus.
Public Class TransactionTests
	Inherits DbTest

	<Fact> Public Sub Transaction_Committed_And_RolledBack()
		Using tx As New Transaction(IsolationLevel.ReadCommitted, "kept")
			Dim c = Make(New CurrencyEntity(), "StrCurrencyId", "USD")
			tx.Add(c)
			Assert.True(c.Save())
			tx.Commit()
		End Using
		Using tx As New Transaction(IsolationLevel.ReadCommitted, "dropped")
			Dim c = Make(New CurrencyEntity(), "StrCurrencyId", "EUR")
			tx.Add(c)
			Assert.True(c.Save())
			' A fetch inside the transaction sees its own uncommitted row.
			Dim inTx As New CurrencyCollection()
			tx.Add(inTx)
			inTx.GetMulti(Nothing)
			Assert.Equal(2, inTx.Count)
			tx.Rollback()
		End Using
		Assert.False(New CurrencyEntity("USD").IsNew)
		Assert.True(New CurrencyEntity("EUR").IsNew)
	End Sub

	<Fact> Public Sub ComPlusTransaction_Saves()
		Using tx As New TransactionComPlus()
			Dim c = Make(New CurrencyEntity(), "StrCurrencyId", "USD")
			tx.Add(c)
			Assert.True(c.Save())
			tx.Commit()
		End Using
		Assert.False(New CurrencyEntity("USD").IsNew)
	End Sub

End Class
