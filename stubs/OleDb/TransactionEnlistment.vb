' Part of the stand-in for System.Data.OleDb (the Access OLE DB provider cannot run here): an
' OleDbConnection opened inside an ambient System.Transactions transaction enlists in it, as an
' OleDb connection does by default. The work is done in a SQLite transaction that commits or rolls
' back with the ambient one; until then the SQLite connection stays open, and every connection to
' the same file opened in the same ambient transaction works on it.

Imports System.Transactions
Imports Microsoft.Data.Sqlite

Namespace System.Data.OleDb

	Friend NotInheritable Class TransactionEnlistment
		Implements IEnlistmentNotification

		Private Shared ReadOnly Active As New Dictionary(Of String, TransactionEnlistment)()

		Private ReadOnly _key As String
		Private _users As Integer
		Private _finished As Boolean

		''' <summary>The SQLite connection the ambient transaction's work runs on.</summary>
		Friend ReadOnly Connection As SqliteConnection
		Private ReadOnly _transaction As SqliteTransaction

		Private Sub New(ByVal key As String, ByVal connection As SqliteConnection)
			_key = key
			Me.Connection = connection
			_transaction = connection.BeginTransaction()
		End Sub

		''' <summary>The SQLite transaction the work runs in, until the ambient transaction ends.</summary>
		Friend ReadOnly Property Transaction As SqliteTransaction
			Get
				Return If(_finished, Nothing, _transaction)
			End Get
		End Property

		''' <summary>The enlistment of ambient in dataSource: the one it already has, or a new one on the
		''' connection openConnection opens.</summary>
		Friend Shared Function Join(ByVal ambient As Global.System.Transactions.Transaction, ByVal dataSource As String, ByVal openConnection As Func(Of SqliteConnection)) As TransactionEnlistment
			Dim key As String = ambient.TransactionInformation.LocalIdentifier & "|" & dataSource
			SyncLock Active
				Dim enlistment As TransactionEnlistment = Nothing
				If Not Active.TryGetValue(key, enlistment) Then
					enlistment = New TransactionEnlistment(key, openConnection())
					Active.Add(key, enlistment)
					ambient.EnlistVolatile(enlistment, EnlistmentOptions.None)
				End If
				enlistment._users += 1
				Return enlistment
			End SyncLock
		End Function

		''' <summary>The OleDbConnection closed: the SQLite connection waits for the outcome.</summary>
		Friend Sub Release()
			SyncLock Active
				_users -= 1
				If _finished AndAlso _users = 0 Then Connection.Dispose()
			End SyncLock
		End Sub

		Private Sub Prepare(ByVal preparingEnlistment As PreparingEnlistment) Implements IEnlistmentNotification.Prepare
			preparingEnlistment.Prepared()
		End Sub

		Private Sub Commit(ByVal enlistment As Enlistment) Implements IEnlistmentNotification.Commit
			_transaction.Commit()
			Finish()
			enlistment.Done()
		End Sub

		Private Sub Rollback(ByVal enlistment As Enlistment) Implements IEnlistmentNotification.Rollback
			_transaction.Rollback()
			Finish()
			enlistment.Done()
		End Sub

		Private Sub InDoubt(ByVal enlistment As Enlistment) Implements IEnlistmentNotification.InDoubt
			Finish()
			enlistment.Done()
		End Sub

		''' <summary>The SQLite connection closes now, or when the last OleDbConnection using it closes.</summary>
		Private Sub Finish()
			SyncLock Active
				Active.Remove(_key)
				_finished = True
				_transaction.Dispose()
				If _users = 0 Then Connection.Dispose()
			End SyncLock
		End Sub

	End Class

End Namespace
