' Stand-in for System.Data.OleDb.OleDbDataReader (the Access OLE DB provider cannot run here): reads
' the rows of a SQLite result and gives each value the type the OleDb provider gives for the
' column's Access type: INTEGER/COUNTER Int32, SMALLINT Int16, BYTE Byte, DOUBLE Double, DATETIME
' DateTime, BIT Boolean, TEXT/MEMO String, LONGBINARY Byte(). A computed column (which has
' no declared type) takes the type of its first value: a whole number is an Int32 (Access's Long),
' and text in the stored date form, once a row has been read, is a DateTime.

Imports System.Collections
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	''' <summary>Forward-only reader over the rows an OleDbCommand returned.</summary>
	Public NotInheritable Class OleDbDataReader
		Inherits DbDataReader

		Private Shared ReadOnly StoredDate As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d{1,7})?$")

		Private ReadOnly _inner As SqliteDataReader
		Private ReadOnly _command As SqliteCommand
		Private _types As Type()
		Private _onRow As Boolean

		Private ReadOnly _closeConnection As OleDbConnection

		Friend Sub New(ByVal inner As SqliteDataReader, ByVal command As SqliteCommand, ByVal closeConnection As OleDbConnection)
			_inner = inner
			_command = command
			_closeConnection = closeConnection
		End Sub

		Public Overrides ReadOnly Property FieldCount As Integer
			Get
				Return _inner.FieldCount
			End Get
		End Property

		Public Overrides ReadOnly Property HasRows As Boolean
			Get
				Return _inner.HasRows
			End Get
		End Property

		Public Overrides ReadOnly Property IsClosed As Boolean
			Get
				Return _inner.IsClosed
			End Get
		End Property

		Public Overrides ReadOnly Property RecordsAffected As Integer
			Get
				Return _inner.RecordsAffected
			End Get
		End Property

		Public Overrides ReadOnly Property Depth As Integer
			Get
				Return 0
			End Get
		End Property

		Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
			Get
				Return GetValue(ordinal)
			End Get
		End Property

		Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
			Get
				Return GetValue(GetOrdinal(name))
			End Get
		End Property

		Public Overrides Function Read() As Boolean
			_onRow = _inner.Read()
			Return _onRow
		End Function

		Public Overrides Function NextResult() As Boolean
			_types = Nothing
			_onRow = False
			Return _inner.NextResult()
		End Function

		''' <summary>Closes the reader, and the connection when the command was run with CommandBehavior.CloseConnection.</summary>
		Public Overrides Sub Close()
			_inner.Close()
			_command.Dispose()
			If _closeConnection IsNot Nothing Then _closeConnection.Close()
		End Sub

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then Close()
			MyBase.Dispose(disposing)
		End Sub

		Public Overrides Function GetName(ByVal ordinal As Integer) As String
			Return _inner.GetName(ordinal)
		End Function

		Public Overrides Function GetOrdinal(ByVal name As String) As Integer
			Return _inner.GetOrdinal(name)
		End Function

		Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
			Return _inner.GetDataTypeName(ordinal)
		End Function

		''' <summary>The column's type, fixed for the whole result.</summary>
		Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
			If _types Is Nothing Then _types = New Type(_inner.FieldCount - 1) {}
			If _types(ordinal) Is Nothing Then _types(ordinal) = TypeOfColumn(ordinal)
			Return _types(ordinal)
		End Function

		Private Function TypeOfColumn(ByVal ordinal As Integer) As Type
			Dim declared As String = _inner.GetDataTypeName(ordinal).ToUpperInvariant()
			Dim cut As Integer = declared.IndexOfAny(New Char() {"("c, " "c})
			If cut >= 0 Then declared = declared.Substring(0, cut)
			Select Case declared
				Case "INT", "INTEGER"
					Return GetType(Integer)
				Case "SMALLINT"
					Return GetType(Short)
				Case "BYTE"
					Return GetType(Byte)
				Case "DOUBLE", "REAL"
					Return GetType(Double)
				Case "DATETIME"
					Return GetType(DateTime)
				Case "BIT"
					Return GetType(Boolean)
				Case "VARCHAR", "LONGTEXT"
					Return GetType(String)
				Case "TEXT"
					' Declared text columns read as VARCHAR or LONGTEXT; TEXT is a computed value, whose
					' value can be seen once a row is read.
					If _onRow AndAlso StoredDate.IsMatch(_inner.GetString(ordinal)) Then Return GetType(DateTime)
					Return GetType(String)
				Case "LONGBINARY"
					Return GetType(Byte())
				Case Else
					' A computed value that is Null in the first row: its type is unknown.
					If Not _onRow OrElse _inner.IsDBNull(ordinal) Then Return GetType(Object)
					Return GetType(Byte())
			End Select
		End Function

		Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
			Dim value As Object = _inner.GetValue(ordinal)
			If TypeOf value Is DBNull Then Return value
			Dim target As Type = GetFieldType(ordinal)
			If target Is GetType(Integer) Then
				If TypeOf value Is Long AndAlso (CLng(value) > Integer.MaxValue OrElse CLng(value) < Integer.MinValue) Then Return value
				Return Convert.ToInt32(value, CultureInfo.InvariantCulture)
			ElseIf target Is GetType(Short) Then
				Return Convert.ToInt16(value, CultureInfo.InvariantCulture)
			ElseIf target Is GetType(Byte) Then
				Return Convert.ToByte(value, CultureInfo.InvariantCulture)
			ElseIf target Is GetType(Double) Then
				Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
			ElseIf target Is GetType(DateTime) Then
				Return AccessFunctions.ToDate(value)
			ElseIf target Is GetType(Boolean) Then
				If TypeOf value Is String Then Return CBool(value)
				Return Convert.ToDouble(value, CultureInfo.InvariantCulture) <> 0
			ElseIf target Is GetType(String) Then
				Return Convert.ToString(value, CultureInfo.InvariantCulture)
			ElseIf TypeOf value Is Long Then
				Return Convert.ToInt32(value)
			End If
			Return value
		End Function

		Public Overrides Function GetValues(ByVal values As Object()) As Integer
			Dim count As Integer = Math.Min(values.Length, FieldCount)
			For i As Integer = 0 To count - 1
				values(i) = GetValue(i)
			Next
			Return count
		End Function

		Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
			Return _inner.IsDBNull(ordinal)
		End Function

		''' <summary>
		''' These typed getters convert the value with CBool, CDate, CStr or Convert. The OleDb
		''' reader's typed getters perform no conversion and throw InvalidCastException when the
		''' column holds another type. For example, GetInt32 on a DOUBLE column returns a rounded
		''' Int32 here but throws there.
		''' </summary>
		Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
			Return CBool(GetValue(ordinal))
		End Function

		Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
			Return Convert.ToByte(GetValue(ordinal))
		End Function

		Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
			Return Convert.ToInt16(GetValue(ordinal))
		End Function

		Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
			Return Convert.ToInt32(GetValue(ordinal))
		End Function

		Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
			Return Convert.ToInt64(GetValue(ordinal))
		End Function

		Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
			Return Convert.ToSingle(GetValue(ordinal))
		End Function

		Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
			Return Convert.ToDouble(GetValue(ordinal))
		End Function

		Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
			Return Convert.ToDecimal(GetValue(ordinal))
		End Function

		Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
			Return CDate(GetValue(ordinal))
		End Function

		Public Overrides Function GetString(ByVal ordinal As Integer) As String
			Return CStr(GetValue(ordinal))
		End Function

		Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
			Return GetString(ordinal)(0)
		End Function

		Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
			Return New Guid(GetString(ordinal))
		End Function

		Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
			Dim data As Byte() = DirectCast(GetValue(ordinal), Byte())
			If buffer Is Nothing Then Return data.Length
			Dim count As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
			Array.Copy(data, dataOffset, buffer, bufferOffset, count)
			Return count
		End Function

		Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
			Dim data As String = GetString(ordinal)
			If buffer Is Nothing Then Return data.Length
			Dim count As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
			data.CopyTo(CInt(dataOffset), buffer, bufferOffset, count)
			Return count
		End Function

		''' <summary>SQLite's schema of the result, with each column's DataType as this reader gives it.</summary>
		Public Overrides Function GetSchemaTable() As DataTable
			Dim schema As DataTable = _inner.GetSchemaTable()
			For i As Integer = 0 To schema.Rows.Count - 1
				schema.Rows(i)("DataType") = GetFieldType(i)
			Next
			Return schema
		End Function

		Public Overrides Function GetEnumerator() As IEnumerator
			Return New DbEnumerator(Me)
		End Function

	End Class

End Namespace
