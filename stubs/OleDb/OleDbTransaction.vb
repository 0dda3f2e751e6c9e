' Stand-in for System.Data.OleDb.OleDbTransaction (the Access OLE DB provider cannot run here): a
' local transaction on an OleDbConnection, carried out by a SQLite transaction.

Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	''' <summary>A transaction begun with OleDbConnection.BeginTransaction.</summary>
	Public NotInheritable Class OleDbTransaction
		Inherits DbTransaction

		Private _connection As OleDbConnection
		Private ReadOnly _inner As SqliteTransaction
		Private ReadOnly _isolationLevel As IsolationLevel

		Friend Sub New(ByVal connection As OleDbConnection, ByVal inner As SqliteTransaction, ByVal isolationLevel As IsolationLevel)
			_connection = connection
			_inner = inner
			_isolationLevel = isolationLevel
		End Sub

		''' <summary>The connection, or Nothing once the transaction has been committed or rolled back.</summary>
		Public Shadows ReadOnly Property Connection As OleDbConnection
			Get
				Return _connection
			End Get
		End Property

		Protected Overrides ReadOnly Property DbConnection As DbConnection
			Get
				Return _connection
			End Get
		End Property

		Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
			Get
				Return _isolationLevel
			End Get
		End Property

		Friend ReadOnly Property Inner As SqliteTransaction
			Get
				Return _inner
			End Get
		End Property

		Public Overrides Sub Commit()
			If _connection Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
			_inner.Commit()
			Complete()
		End Sub

		Public Overrides Sub Rollback()
			If _connection Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
			_inner.Rollback()
			Complete()
		End Sub

		''' <summary>Rolls back what is still pending.</summary>
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				_inner.Dispose()
				If _connection IsNot Nothing Then Complete()
			End If
			MyBase.Dispose(disposing)
		End Sub

		Private Sub Complete()
			If _connection.LocalTransaction Is Me Then _connection.LocalTransaction = Nothing
			_connection = Nothing
		End Sub

	End Class

End Namespace
