' Entities: fetch by key, save/change/delete with change tracking and the identity read back, validation.
Public Class EntityTests
	Inherits DbTest

	''' <summary>
	''' A key constructor that finds no row leaves IsNew true. FetchUsingPK with a missing key
	''' returns False even on an entity that was already fetched.
	''' </summary>
	<Fact> Public Sub FetchByKey_MissingKeyGivesIsNew_OrFalseOnAFetchedEntity()
		Saved(New CurrencyEntity(), "StrCurrencyId", "USD", "StrDescriptionEn", "Dollar")
		Dim c As New CurrencyEntity("USD")
		Assert.False(c.IsNew)
		Assert.Equal("Dollar", c.StrDescriptionEn)
		Assert.True(New CurrencyEntity("EUR").IsNew)
		Assert.False(c.FetchUsingPK("EUR"))
	End Sub

	''' <summary>
	''' CntId is read back after each insert, and the second insert gets a higher value than the
	''' first.
	''' </summary>
	<Fact> Public Sub SaveNew_ReadsIdentity_ChangeAndSave_Delete()
		Dim c = Saved(New CurrencyEntity(), "StrCurrencyId", "USD", "StrDescriptionEn", "Dollar")
		Dim d = Saved(New CurrencyEntity(), "StrCurrencyId", "EUR", "StrDescriptionEn", "Euro")
		Assert.False(c.IsNew)
		Assert.True(c.CntId > 0 AndAlso d.CntId > c.CntId)
		c.StrDescriptionEn = "US Dollar"
		Assert.True(c.IsDirty)
		Assert.True(c.Save())
		' A successful save clears IsDirty.
		Assert.False(c.IsDirty)
		Assert.Equal("US Dollar", New CurrencyEntity("USD").StrDescriptionEn)
		' Only the USD row goes; EUR stays fetchable.
		Assert.True(c.Delete())
		Assert.True(New CurrencyEntity("USD").IsNew)
		Assert.False(New CurrencyEntity("EUR").IsNew)
	End Sub

	''' <summary>
	''' a, b and c are all loaded before any change. If Save wrote every field, b's save would put
	''' back "Dollar" over a's description. The final read holds both changes, so each save writes
	''' only the field it changed.
	''' </summary>
	<Fact> Public Sub Save_WritesOnlyChangedFields_UnchangedEntityWritesNothing()
		Saved(New CurrencyEntity(), "StrCurrencyId", "USD", "StrDescriptionEn", "Dollar", "StrSymbol", "$")
		Dim a As New CurrencyEntity("USD"), b As New CurrencyEntity("USD"), c As New CurrencyEntity("USD")
		a.StrDescriptionEn = "US Dollar"
		Assert.True(a.Save())
		b.StrSymbol = "US$"
		Assert.True(b.Save())
		Assert.False(c.IsDirty)
		' Saving an entity with no changes still returns True.
		Assert.True(c.Save())
		Dim r As New CurrencyEntity("USD")
		Assert.Equal("US Dollar", r.StrDescriptionEn)
		Assert.Equal("US$", r.StrSymbol)
	End Sub

	<Fact> Public Sub EachValidator_NamesItsEmptyField()
		' Entity, validator, the checked field(s) emptied on an otherwise filled (dirty) entity, the expected line(s).
		Dim cases As (e As IEntity, v As IValidator, fields As String, msg As String)() = {
			(New CurrencyEntity(), New CurrencyValidator(), "StrCurrencyId", "'Currency' name is missing."),
			(New CustomerEntity(), New CustomerValidator(), "StrCompanyNameEn", "'Customer' name is missing."),
			(New InventoryItemEntity(), New InventoryItemValidator(), "StrProductId|StrDescriptionEn", "'Item Id' is missing.|'Long Description' is missing."),
			(New ManufacturerEntity(), New ManufacturerValidator(), "StrManufacturerName", "'Manufacturer Name' is missing."),
			(New VendorEntity(), New VendorValidator(), "StrCompanyNameEn", "'Vendor' name is missing."),
			(New WarehouseEntity(), New WarehouseValidator(), "StrDescriptionEn", "'Warehouse Description' is missing.")}
		' Make fills every required field first, so only the fields emptied next can fail
		' validation.
		For Each c In cases
			Make(c.e)
			For Each f In c.fields.Split("|"c)
				CallByName(c.e, f, CallType.Let, "")
			Next
			' The validator is attached only after the fields are set, so filling and emptying
			' them is not checked along the way.
			c.e.Validator = c.v
			' Validation failure throws instead of making Save return False; the message starts
			' with a fixed heading and lists one line per empty field.
			Dim ex = Assert.Throws(Of ORMEntityValidationException)(Function() c.e.Save())
			Assert.StartsWith("This record cannot be saved for the following reason(s):", ex.Message)
			For Each line In c.msg.Split("|"c)
				Assert.Contains(line, ex.Message)
			Next
		Next
	End Sub

	''' <summary>
	''' After the thrown save no row exists, and the same entity saves once the field is filled.
	''' </summary>
	<Fact> Public Sub ValidatorException_StopsTheSave_FilledFieldSaves()
		Dim c = Make(New CustomerEntity(), "StrCustomerId", "C1")
		c.StrCompanyNameEn = ""
		c.Validator = New CustomerValidator()
		Assert.Throws(Of ORMEntityValidationException)(Function() c.Save())
		Assert.True(New CustomerEntity("C1").IsNew)
		c.StrCompanyNameEn = "Acme"
		Assert.True(c.Save())
		Assert.Equal("Acme", New CustomerEntity("C1").StrCompanyNameEn)
	End Sub

End Class
