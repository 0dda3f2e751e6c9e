' Binary serialization, and the Vendor collections' UserOfCollection.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class SerializationTests
	Inherits DbTest

	''' <summary>
	''' The empty IUser implementation serves only as an identity for Assert.Same.
	''' </summary>
	Private Class TestUser
		Implements IUser
	End Class

	''' <summary>
	''' The stream is rewound after writing because Deserialize reads from the current position.
	''' </summary>
	Private Shared Function RoundTrip(Of T)(o As T) As T
		Using ms As New MemoryStream()
			Dim f As New BinaryFormatter()
			f.Serialize(ms, o)
			ms.Position = 0
			Return CType(f.Deserialize(ms), T)
		End Using
	End Function

	''' <summary>
	''' The customer's sales and the collection's account are loaded before the round trip, so they
	''' are part of the serialized graph.
	''' </summary>
	<Fact> Public Sub EntityAndCollection_SurviveBinarySerialization_WithRelatedEntities()
		Acc("A1", "Sales")
		Cust("C1", "A1")
		Sale("S1", "C1") : Sale("S2", "C1")
		Dim c As New CustomerEntity("C1")
		Assert.Equal(2, c.CustomerSale.Count)
		Dim cs As New CustomerCollection()
		cs.GetMulti(Nothing)
		Assert.Equal("Sales", cs(0).Account.StrDescriptionEn)
		Dim c2 = RoundTrip(c), cs2 = RoundTrip(cs)
		' No database from here on: everything read below must come from the serialized graph.
		DbUtils.ActualConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DbFile & ".none"
		Assert.False(c2.IsNew)
		Assert.Equal("Co C1", c2.StrCompanyNameEn)
		Assert.Equal("S1,S2", Keys(c2.CustomerSale))
		Assert.Equal("C1", Keys(cs2))
		Assert.Equal("Sales", cs2(0).Account.StrDescriptionEn)
	End Sub

	''' <summary>
	''' Setting UserOfCollection on a collection built from existing entities hands the same user
	''' object to each of those entities.
	''' </summary>
	<Fact> Public Sub UserOfCollection_ReachesEveryEntity()
		Dim u As New TestUser()
		Dim vendors As New VendorCollection({New VendorEntity(), New VendorEntity()})
		vendors.UserOfCollection = u
		For Each v As VendorEntity In vendors
			Assert.Same(u, v.UserOfEntity)
		Next
		Dim receipts As New VendorReceiptVoucherCollection({New VendorReceiptVoucherEntity()})
		receipts.UserOfCollection = u
		For Each r As VendorReceiptVoucherEntity In receipts
			Assert.Same(u, r.UserOfEntity)
		Next
	End Sub

End Class
