' Shared test helpers: a fresh database file (from the DAL's Schema.sql) for every test, and entity builders.
Imports System.IO
Imports System.Data.OleDb

' DbUtils.ActualConnectionString is process-wide, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Base of the test classes. xunit makes one instance per test, so each test gets its own database file.</summary>
Public MustInherit Class DbTest
	Implements IDisposable

	''' <summary>This test's database file.</summary>
	Protected ReadOnly DbFile As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "DAL.Tests")).FullName, Guid.NewGuid().ToString("N") & ".accdb")

	Protected Sub New()
		DbUtils.ActualConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DbFile
		Using cn As New OleDbConnection(DbUtils.ActualConnectionString)
			cn.Open()
			Dim lines = File.ReadAllLines(Path.Combine(AppContext.BaseDirectory, "Schema.sql")).Where(Function(l) Not l.TrimStart().StartsWith("--"))
			For Each statement In String.Join(vbLf, lines).Split(";"c).Select(Function(s) s.Trim()).Where(Function(s) s <> "")
				Using cmd As New OleDbCommand(statement, cn)
					cmd.ExecuteNonQuery()
				End Using
			Next
		End Using
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		For Each f In Directory.GetFiles(Path.GetDirectoryName(DbFile), Path.GetFileName(DbFile) & "*")
			File.Delete(f)
		Next
	End Sub

	''' <summary>Sets the given properties (name, value, name, value ...) and fills every other non-nullable column that is
	''' still empty with a plain value, as the caller of the DAL must (the audit block and the other required columns).</summary>
	Public Shared Function Make(Of T As IEntity)(e As T, ParamArray nameValues() As Object) As T
		For i = 0 To nameValues.Length - 1 Step 2
			CallByName(e, CStr(nameValues(i)), CallType.Let, nameValues(i + 1))
		Next
		For i = 0 To e.Fields.Count - 1
			Dim f = e.Fields(i)
			If f.CurrentValue Is Nothing AndAlso Not f.IsNullable AndAlso Not f.IsReadOnly Then
				CallByName(e, f.Name, CallType.Let, If(f.DataType Is GetType(String), "x", If(f.DataType Is GetType(Date), Date.Today, Activator.CreateInstance(f.DataType))))
			End If
		Next
		Return e
	End Function

	''' <summary>Make, then Save (insert).</summary>
	Public Shared Function Saved(Of T As IEntity)(e As T, ParamArray nameValues() As Object) As T
		Assert.True(Make(e, nameValues).Save())
		Return e
	End Function

	Public Shared Function Acc(id As String, desc As String, ParamArray more() As Object) As AccountEntity
		Return Saved(New AccountEntity(), {"StrAccountId", id, "StrDescriptionEn", desc, "BlnActive", True}.Concat(more).ToArray())
	End Function

	Public Shared Function Cust(id As String, Optional accountId As String = Nothing, Optional allocated As Double = 0) As CustomerEntity
		Return Saved(New CustomerEntity(), "StrCustomerId", id, "StrCompanyNameEn", "Co " & id, "StrAccountId", accountId, "DecAmountAllocated", allocated)
	End Function

	Public Shared Function Sale(id As String, customerId As String) As CustomerSaleEntity
		Return Saved(New CustomerSaleEntity(), "StrCustomerSaleId", id, "StrCustomerId", customerId)
	End Function

	''' <summary>Primary-key values of the entities, comma separated, in collection order.</summary>
	Public Shared Function Keys(items As IEnumerable) As String
		Return String.Join(",", items.Cast(Of IEntity)().Select(Function(x) x.Fields.PrimaryKeyFields(0).CurrentValue))
	End Function

	Public Shared Function Filter(field As IEntityField, op As ComparisonOperator, value As Object) As PredicateExpression
		Return New PredicateExpression(New FieldCompareValuePredicate(field, op, value))
	End Function

End Class
