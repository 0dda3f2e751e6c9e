' Part of the stand-in for System.Data.OleDb (the Access OLE DB provider cannot run here): the
' Access functions that the schema's views call and SQLite lacks (IIf it has as iif), added to
' each SQLite connection when it opens.

Imports System.Globalization
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	Friend Module AccessFunctions

		Public Sub Register(ByVal connection As SqliteConnection)
			' CLng(x): x as a whole number; a Yes/No value gives -1 or 0.
			connection.CreateFunction(Of Object, Object)("CLng", Function(value) If(IsNull(value), DBNull.Value, CObj(Convert.ToInt64(Convert.ToDouble(value, CultureInfo.InvariantCulture)))), True)
			' Date(): today at midnight, in the form dates are stored in.
			connection.CreateFunction(Of String)("Date", Function() DateTime.Today.ToString(OleDbParameter.DateFormat, CultureInfo.InvariantCulture))
			' DateDiff("d", first, second): the days from first to second, counted by calendar date.
			connection.CreateFunction(Of String, Object, Object, Object)("DateDiff", AddressOf DateDiff, True)
		End Sub

		Private Function DateDiff(ByVal interval As String, ByVal first As Object, ByVal second As Object) As Object
			If Not String.Equals(interval, "d", StringComparison.OrdinalIgnoreCase) Then
				Throw New NotSupportedException("DateDiff interval '" & interval & "' is not supported.")
			End If
			If IsNull(first) OrElse IsNull(second) Then Return DBNull.Value
			Return CLng((ToDate(second).Date - ToDate(first).Date).TotalDays)
		End Function

		''' <summary>A stored date: its text form, or an Access date number.</summary>
		Friend Function ToDate(ByVal value As Object) As DateTime
			If TypeOf value Is String Then Return DateTime.Parse(CStr(value), CultureInfo.InvariantCulture)
			Return DateTime.FromOADate(Convert.ToDouble(value, CultureInfo.InvariantCulture))
		End Function

		Private Function IsNull(ByVal value As Object) As Boolean
			Return value Is Nothing OrElse TypeOf value Is DBNull
		End Function

	End Module

End Namespace
