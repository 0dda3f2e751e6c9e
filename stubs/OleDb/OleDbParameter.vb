' Stand-in for System.Data.OleDb.OleDbParameter (the Access OLE DB provider cannot run here). It
' hands its value on to SQLite in the form the database file keeps it: a Boolean as the Access
' values -1 and 0, a date as the text "yyyy-MM-dd HH:mm:ss[.fffffff]" (which compares and sorts in
' date order), a Decimal as a Double.

Imports System.Data.Common
Imports System.Globalization

Namespace System.Data.OleDb

	''' <summary>A parameter of an OleDbCommand.</summary>
	Public NotInheritable Class OleDbParameter
		Inherits DbParameter

		Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.FFFFFFF"

		Private _name As String = String.Empty
		Private _value As Object
		Private _oleDbType As Nullable(Of OleDbType)
		Private _direction As ParameterDirection = ParameterDirection.Input
		Private _sourceColumn As String = String.Empty

		Public Sub New()
		End Sub

		''' <summary>The type set for the parameter, or else the one its value implies.</summary>
		Public Property OleDbType As OleDbType
			Get
				If _oleDbType.HasValue Then Return _oleDbType.Value
				Return TypeOfValue(_value)
			End Get
			Set(ByVal value As OleDbType)
				_oleDbType = value
			End Set
		End Property

		Public Overrides Property DbType As DbType
			Get
				Select Case OleDbType
					Case OleDbType.SmallInt : Return DbType.Int16
					Case OleDbType.Integer : Return DbType.Int32
					Case OleDbType.Double : Return DbType.Double
					Case OleDbType.Date : Return DbType.DateTime
					Case OleDbType.Boolean : Return DbType.Boolean
					Case OleDbType.UnsignedTinyInt : Return DbType.Byte
					Case OleDbType.VarWChar, OleDbType.LongVarWChar : Return DbType.String
					Case OleDbType.LongVarBinary : Return DbType.Binary
					Case Else : Return DbType.Object
				End Select
			End Get
			Set(ByVal value As DbType)
				Select Case value
					Case DbType.Int16 : _oleDbType = OleDbType.SmallInt
					Case DbType.Int32 : _oleDbType = OleDbType.Integer
					Case DbType.Double : _oleDbType = OleDbType.Double
					Case DbType.Date, DbType.DateTime : _oleDbType = OleDbType.Date
					Case DbType.Boolean : _oleDbType = OleDbType.Boolean
					Case DbType.Byte : _oleDbType = OleDbType.UnsignedTinyInt
					Case DbType.String, DbType.AnsiString, DbType.StringFixedLength, DbType.AnsiStringFixedLength : _oleDbType = OleDbType.VarWChar
					Case DbType.Binary : _oleDbType = OleDbType.LongVarBinary
					Case Else : _oleDbType = Nothing
				End Select
			End Set
		End Property

		Public Overrides Sub ResetDbType()
			_oleDbType = Nothing
		End Sub

		Public Overrides Property Direction As ParameterDirection
			Get
				Return _direction
			End Get
			Set(ByVal value As ParameterDirection)
				_direction = value
			End Set
		End Property

		Public Overrides Property IsNullable As Boolean

		Public Overrides Property ParameterName As String
			Get
				Return _name
			End Get
			Set(ByVal value As String)
				_name = If(value, String.Empty)
			End Set
		End Property

		Public Overrides Property Size As Integer

		Public Overrides Property SourceColumn As String
			Get
				Return _sourceColumn
			End Get
			Set(ByVal value As String)
				_sourceColumn = If(value, String.Empty)
			End Set
		End Property

		Public Overrides Property SourceColumnNullMapping As Boolean

		Public Overrides Property Value As Object
			Get
				Return _value
			End Get
			Set(ByVal value As Object)
				_value = value
			End Set
		End Property

		''' <summary>The value as it goes to the SQLite file.</summary>
		Friend Function StoredValue() As Object
			If _value Is Nothing OrElse TypeOf _value Is DBNull Then Return DBNull.Value
			Select Case OleDbType
				Case OleDbType.Boolean : Return If(CBool(_value), -1L, 0L)
				Case OleDbType.Date : Return CDate(_value).ToString(DateFormat, CultureInfo.InvariantCulture)
				Case OleDbType.Double : Return CDbl(_value)
				Case OleDbType.Integer, OleDbType.SmallInt, OleDbType.UnsignedTinyInt : Return CLng(_value)
				Case OleDbType.VarWChar, OleDbType.LongVarWChar : Return If(TypeOf _value Is Guid, CType(_value, Guid).ToString("B"), CStr(_value))
				Case Else : Return _value
			End Select
		End Function

		Private Shared Function TypeOfValue(ByVal value As Object) As OleDbType
			Select Case Type.GetTypeCode(If(value Is Nothing, Nothing, value.GetType()))
				Case TypeCode.Boolean : Return OleDbType.Boolean
				Case TypeCode.Byte : Return OleDbType.UnsignedTinyInt
				Case TypeCode.Int16 : Return OleDbType.SmallInt
				Case TypeCode.Int32 : Return OleDbType.Integer
				Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal : Return OleDbType.Double
				Case TypeCode.DateTime : Return OleDbType.Date
				Case TypeCode.String, TypeCode.Char : Return OleDbType.VarWChar
			End Select
			If TypeOf value Is Byte() Then Return OleDbType.LongVarBinary
			If TypeOf value Is Guid Then Return OleDbType.VarWChar
			' Any other value (Int64, DBNull, Nothing) goes to SQLite as it is.
			Return CType(0, OleDbType)
		End Function

	End Class

End Namespace
