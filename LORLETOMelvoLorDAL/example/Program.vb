' A short tour of the data-access layer: it creates Company.accdb from the schema when the file is
' missing, then saves and reads back through the DAL only, the way the ERP's main program calls it.
Imports System.Configuration
Imports System.Data.OleDb
Imports System.IO
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.TypedViewClasses

''' <summary>
''' Sets up the database first when needed, then writes a small linked set of records and reads it
''' back through entities, a filtered collection and a typed view. Each run gets a suffix from the
''' current time, so every key it writes is tied to that run. Stamp must run on each entity after
''' its own values are set and before Save, because it only fills columns that are still empty. The
''' sale and its detail lines are written together by one recursive save.
''' </summary>
Module Program

	Sub Main()
		CreateDatabaseWhenMissing(ConfigurationManager.AppSettings("MainConnectionString"))
		' For a run at 14:05:09 the suffix is "140509", giving account "1100-140509" and customer
		' "C-140509".
		Dim run As String = DateTime.Now.ToString("HHmmss")

		Dim account As New AccountEntity()
		account.StrAccountId = "1100-" & run
		account.StrDescriptionEn = "Receivables"
		account.BlnActive = True
		Stamp(account)
		account.Save()

		Dim customer As New CustomerEntity()
		customer.StrCustomerId = "C-" & run
		customer.StrCompanyNameEn = "Example Trading"
		customer.StrAccountId = account.StrAccountId
		customer.BlnActive = True
		Stamp(customer)
		customer.Save()

		Dim item As New InventoryItemEntity()
		item.StrProductId = "P-" & run
		item.StrDescriptionEn = "Steel bolt"
		Stamp(item)
		item.Save()

		Dim sale As New CustomerSaleEntity()
		sale.StrCustomerSaleId = "S-" & run
		sale.StrCustomerId = customer.StrCustomerId
		sale.DtmDate = DateTime.Today
		Stamp(sale)
		For lineNo As Integer = 1 To 2
			Dim line As New CustomerSaleDetailEntity()
			line.IntLineNo = lineNo
			line.StrProductId = item.StrProductId
			line.DecQty = lineNo * 10
			line.DecSalesPrice = 2.5
			Stamp(line)
			sale.CustomerSaleDetail.Add(line)
		Next
		' Passing True also saves the detail lines held in the sale's collection.
		sale.Save(True)
		Console.WriteLine("Saved account {0} (CntId {1}), customer {2}, sale {3} with {4} lines", account.StrAccountId, account.CntId, customer.StrCustomerId, sale.StrCustomerSaleId, sale.CustomerSaleDetail.Count)

		Dim fetched As New CustomerEntity(customer.StrCustomerId)
		Console.WriteLine("Fetched customer {0}: {1}, account: {2}", fetched.StrCustomerId, fetched.StrCompanyNameEn, fetched.StrAccountDescription)

		Dim sales As New CustomerSaleCollection()
		Dim filter As New PredicateExpression()
		filter.Add(New FieldCompareValuePredicate(CustomerSaleFields.StrCustomerId, ComparisonOperator.Equal, customer.StrCustomerId))
		' A maximum of 0 puts no limit on how many rows come back, and the descending sort lists
		' the highest sale id first.
		sales.GetMulti(filter, 0, New SortExpression(New SortClause(CustomerSaleFields.StrCustomerSaleId, SortOperator.Descending)))
		For Each s As CustomerSaleEntity In sales
			Console.WriteLine("Sale {0} of {1:d}", s.StrCustomerSaleId, s.DtmDate)
			For Each line As CustomerSaleDetailEntity In s.CustomerSaleDetail
				Console.WriteLine("  line {0}: {1} x {2} = {3}", line.IntLineNo, line.StrDescriptionEn, line.DecQty, line.DecLineTotal)
			Next
		Next

		Dim aging As New CustomerDebtAgingTypedView()
		aging.Fill()
		Console.WriteLine("Customer debt aging view: {0} rows", aging.Count)
	End Sub

	''' <summary>
	''' Fills the record-keeping columns that every master table requires and the DAL leaves to its caller,
	''' and gives each other required column that is still empty its type's default.
	''' </summary>
	Private Sub Stamp(entity As IEntity)
		Dim stampValues As New Dictionary(Of String, Object) From {
			{"SintRecVer", CShort(1)}, {"DtmDateEntered", DateTime.Now}, {"StrUserName", "example"},
			{"StrTerminalName", Environment.MachineName}, {"StrVer", "1.0"}}
		For Each field As IEntityField In entity.Fields
			' Values the caller set are kept, and nullable or read-only columns are left alone.
			If field.CurrentValue IsNot Nothing OrElse field.IsNullable OrElse field.IsReadOnly Then Continue For
			Dim value As Object = Nothing
			If Not stampValues.TryGetValue(field.Name, value) Then
				' String has no parameterless constructor, so it gets an empty string. Value types
				' get their zero default, such as 0 or False.
				value = If(field.DataType Is GetType(String), String.Empty, Activator.CreateInstance(field.DataType))
			End If
			' This sets the property with the same name as the field, so each such field needs a
			' settable property of that name.
			CallByName(entity, field.Name, CallType.Let, value)
		Next
	End Sub

	Private Sub CreateDatabaseWhenMissing(connectionString As String)
		Dim builder As New System.Data.Common.DbConnectionStringBuilder() With {.ConnectionString = connectionString}
		' If the file named by Data Source exists, no schema statement runs.
		If File.Exists(CStr(builder("Data Source"))) Then Return
		Using connection As New OleDbConnection(connectionString)
			connection.Open()
			For Each statement As String In File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Schema.sql")).Split(";"c)
				' The text is split at every semicolon, so blank pieces such as the one after the
				' last statement are skipped.
				If statement.Trim().Length = 0 Then Continue For
				Using command As New OleDbCommand(statement, connection)
					command.ExecuteNonQuery()
				End Using
			Next
		End Using
	End Sub

End Module
