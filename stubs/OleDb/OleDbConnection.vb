' Stand-in for System.Data.OleDb.OleDbConnection (the Access OLE DB provider cannot run here).
' The connection string keeps its OleDb form, "Provider=...;Data Source=<file.accdb>": Provider
' is accepted and ignored, and the Data Source file is opened as a SQLite database (created when
' it is missing), through Microsoft.Data.Sqlite.

Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	''' <summary>An open connection to the database file named by the connection string's Data Source.</summary>
	Public NotInheritable Class OleDbConnection
		Inherits DbConnection

		Private _connectionString As String = String.Empty
		Private _dataSource As String = String.Empty
		Private _inner As SqliteConnection
		Private _enlistment As TransactionEnlistment
		Private _localTransaction As OleDbTransaction

		Public Sub New()
		End Sub

		Public Sub New(ByVal connectionString As String)
			Me.ConnectionString = connectionString
		End Sub

		''' <summary>The OleDb connection string. Only Data Source is used; other keys are accepted and ignored.</summary>
		Public Overrides Property ConnectionString As String
			Get
				Return _connectionString
			End Get
			Set(ByVal value As String)
				If State <> ConnectionState.Closed Then
					Throw New InvalidOperationException("The ConnectionString property cannot be changed while the connection is open.")
				End If
				Dim builder As New DbConnectionStringBuilder()
				builder.ConnectionString = If(value, String.Empty)
				Dim source As Object = Nothing
				_dataSource = If(builder.TryGetValue("Data Source", source), CStr(source), String.Empty)
				_connectionString = If(value, String.Empty)
			End Set
		End Property

		''' <summary>The database file (the connection string's Data Source).</summary>
		Public Overrides ReadOnly Property DataSource As String
			Get
				Return _dataSource
			End Get
		End Property

		Public Overrides ReadOnly Property Database As String
			Get
				Return String.Empty
			End Get
		End Property

		Public Overrides ReadOnly Property ServerVersion As String
			Get
				If State <> ConnectionState.Open Then
					Throw New InvalidOperationException("Invalid operation. The connection is closed.")
				End If
				Return _inner.ServerVersion
			End Get
		End Property

		Public Overrides ReadOnly Property State As ConnectionState
			Get
				Return If(_inner Is Nothing, ConnectionState.Closed, _inner.State)
			End Get
		End Property

		''' <summary>The SQLite connection doing the work.</summary>
		Friend ReadOnly Property Inner As SqliteConnection
			Get
				Return _inner
			End Get
		End Property

		''' <summary>The ambient transaction's SQLite transaction, when the connection enlisted in one.</summary>
		Friend ReadOnly Property EnlistedTransaction As SqliteTransaction
			Get
				Return If(_enlistment Is Nothing, Nothing, _enlistment.Transaction)
			End Get
		End Property

		''' <summary>The transaction begun on this connection and not yet committed or rolled back.</summary>
		Friend Property LocalTransaction As OleDbTransaction
			Get
				Return _localTransaction
			End Get
			Set(ByVal value As OleDbTransaction)
				_localTransaction = value
			End Set
		End Property

		''' <summary>Opens the Data Source file, creating an empty database when the file does not exist.
		''' Inside an ambient System.Transactions transaction the connection enlists in it, as an OleDb
		''' connection does.</summary>
		Public Overrides Sub Open()
			If State <> ConnectionState.Closed Then
				Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
			End If
			If _dataSource.Length = 0 Then
				Throw New InvalidOperationException("The connection string has no Data Source.")
			End If
			If _inner IsNot Nothing Then _inner.Dispose()
			Dim ambient As Global.System.Transactions.Transaction = Global.System.Transactions.Transaction.Current
			If ambient Is Nothing Then
				_inner = OpenFile()
			Else
				_enlistment = TransactionEnlistment.Join(ambient, _dataSource, AddressOf OpenFile)
				_inner = _enlistment.Connection
			End If
		End Sub

		Private Function OpenFile() As SqliteConnection
			Dim builder As New SqliteConnectionStringBuilder()
			builder.DataSource = _dataSource
			builder.Mode = SqliteOpenMode.ReadWriteCreate
			' Every Open opens the file itself, so a file that was replaced on disk is seen anew.
			builder.Pooling = False
			Dim connection As New SqliteConnection(builder.ToString())
			connection.Open()
			AccessFunctions.Register(connection)
			Return connection
		End Function

		''' <summary>Closes the connection; an enlisted one is left to its ambient transaction.</summary>
		Public Overrides Sub Close()
			If _localTransaction IsNot Nothing Then _localTransaction.Dispose()
			If _enlistment IsNot Nothing Then
				_enlistment.Release()
				_enlistment = Nothing
				_inner = Nothing
			ElseIf _inner IsNot Nothing Then
				_inner.Close()
			End If
		End Sub

		Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
			Throw New NotSupportedException("An Access database file has a single database.")
		End Sub

		Public Shadows Function BeginTransaction() As OleDbTransaction
			Return BeginTransaction(IsolationLevel.ReadCommitted)
		End Function

		Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
			Return DirectCast(BeginDbTransaction(isolationLevel), OleDbTransaction)
		End Function

		Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
			If State <> ConnectionState.Open Then
				Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
			End If
			' SQLite isolates a transaction fully; the requested level is kept for the caller to read.
			_localTransaction = New OleDbTransaction(Me, _inner.BeginTransaction(IsolationLevel.Serializable), isolationLevel)
			Return _localTransaction
		End Function

		Public Shadows Function CreateCommand() As OleDbCommand
			Return New OleDbCommand(String.Empty, Me)
		End Function

		Protected Overrides Function CreateDbCommand() As DbCommand
			Return CreateCommand()
		End Function

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				Close()
				If _inner IsNot Nothing Then _inner.Dispose()
				_inner = Nothing
			End If
			MyBase.Dispose(disposing)
		End Sub

	End Class

End Namespace
