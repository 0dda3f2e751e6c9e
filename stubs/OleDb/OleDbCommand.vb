' Stand-in for System.Data.OleDb.OleDbCommand (the Access OLE DB provider cannot run here): runs
' its Access SQL on the connection's SQLite database, after AccessSql has translated what SQLite
' lacks, with its parameters bound in the form the file stores them (see OleDbParameter).

Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	''' <summary>An Access SQL statement to run on an OleDbConnection.</summary>
	Public NotInheritable Class OleDbCommand
		Inherits DbCommand

		Private _commandText As String = String.Empty
		Private _connection As OleDbConnection
		Private _transaction As OleDbTransaction
		Private ReadOnly _parameters As New OleDbParameterCollection()
		Private _running As SqliteCommand

		Public Sub New()
		End Sub

		Public Sub New(ByVal commandText As String)
			Me.CommandText = commandText
		End Sub

		Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
			Me.CommandText = commandText
			_connection = connection
		End Sub

		Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
			Me.New(commandText, connection)
			_transaction = transaction
		End Sub

		Public Overrides Property CommandText As String
			Get
				Return _commandText
			End Get
			Set(ByVal value As String)
				_commandText = If(value, String.Empty)
			End Set
		End Property

		Public Overrides Property CommandTimeout As Integer = 30

		''' <summary>
		''' CommandType is stored but never read, so StoredProcedure or TableDirect still runs
		''' CommandText as plain SQL in this stub, unlike OleDb, which treats the text as a
		''' procedure or table name.
		''' </summary>
		Public Overrides Property CommandType As CommandType = CommandType.Text

		Public Overrides Property DesignTimeVisible As Boolean = True

		Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

		Public Shadows Property Connection As OleDbConnection
			Get
				Return _connection
			End Get
			Set(ByVal value As OleDbConnection)
				_connection = value
			End Set
		End Property

		Protected Overrides Property DbConnection As DbConnection
			Get
				Return _connection
			End Get
			Set(ByVal value As DbConnection)
				_connection = DirectCast(value, OleDbConnection)
			End Set
		End Property

		Public Shadows Property Transaction As OleDbTransaction
			Get
				Return _transaction
			End Get
			Set(ByVal value As OleDbTransaction)
				_transaction = value
			End Set
		End Property

		Protected Overrides Property DbTransaction As DbTransaction
			Get
				Return _transaction
			End Get
			Set(ByVal value As DbTransaction)
				_transaction = DirectCast(value, OleDbTransaction)
			End Set
		End Property

		Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
			Get
				Return _parameters
			End Get
		End Property

		Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
			Get
				Return _parameters
			End Get
		End Property

		Public Shadows Function CreateParameter() As OleDbParameter
			Return New OleDbParameter()
		End Function

		Protected Overrides Function CreateDbParameter() As DbParameter
			Return CreateParameter()
		End Function

		Public Overrides Function ExecuteNonQuery() As Integer
			Using command As SqliteCommand = CreateSqliteCommand("ExecuteNonQuery")
				Return command.ExecuteNonQuery()
			End Using
		End Function

		Public Overrides Function ExecuteScalar() As Object
			Using reader As DbDataReader = ExecuteDbDataReader(CommandBehavior.Default)
				If reader.Read() AndAlso reader.FieldCount > 0 Then Return reader.GetValue(0)
				Return Nothing
			End Using
		End Function

		Public Shadows Function ExecuteReader() As OleDbDataReader
			Return ExecuteReader(CommandBehavior.Default)
		End Function

		Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
			Return DirectCast(ExecuteDbDataReader(behavior), OleDbDataReader)
		End Function

		Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
			Dim command As SqliteCommand = CreateSqliteCommand("ExecuteReader")
			Try
				' CloseConnection is carried out by the reader on this command's connection, so that an
				' enlisted connection is closed as such.
				Dim closeConnection As OleDbConnection = If(behavior.HasFlag(CommandBehavior.CloseConnection), _connection, Nothing)
				Return New OleDbDataReader(command.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), command, closeConnection)
			Catch
				command.Dispose()
				Throw
			End Try
		End Function

		Public Overrides Sub Cancel()
			Dim running As SqliteCommand = _running
			If running IsNot Nothing Then running.Cancel()
		End Sub

		''' <summary>SQLite prepares each statement when it runs.</summary>
		Public Overrides Sub Prepare()
		End Sub

		Private Function CreateSqliteCommand(ByVal method As String) As SqliteCommand
			If _connection Is Nothing Then
				Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
			End If
			If _connection.State <> ConnectionState.Open Then
				Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
			End If
			If _transaction IsNot Nothing AndAlso _transaction.Connection IsNot _connection Then
				Throw New InvalidOperationException("The transaction is either not associated with the current connection or has been completed.")
			End If
			If _transaction Is Nothing AndAlso _connection.LocalTransaction IsNot Nothing Then
				Throw New InvalidOperationException(method & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
			End If
			Dim used As New List(Of Integer)()
			Dim sql As String = AccessSql.Translate(_commandText, _parameters, used)
			Dim command As SqliteCommand = _connection.Inner.CreateCommand()
			command.CommandText = sql
			command.CommandTimeout = CommandTimeout
			command.Transaction = If(_transaction IsNot Nothing, _transaction.Inner, _connection.EnlistedTransaction)
			' Only input values are bound here: no Output, InputOutput or ReturnValue parameter
			' ever gets a value back in this stub, unlike OleDb, which sets them once the command
			' has run.
			For Each index As Integer In used
				command.Parameters.AddWithValue("@__p" & index.ToString(), _parameters(index).StoredValue())
			Next
			_running = command
			Return command
		End Function

	End Class

End Namespace
