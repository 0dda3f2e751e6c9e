' Stands in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the transaction bases the DAL's Transaction and TransactionComPlus classes inherit, and the one
' System.EnterpriseServices attribute TransactionComPlus names (that assembly is not on .NET 10).
Imports System.Collections.Generic
Imports System.Transactions

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>A database transaction on its own open connection. The derived class supplies the connection
	''' and the physical transaction; elements added to it run their SQL on that connection.</summary>
	Public MustInherit Class TransactionBase
		Implements ITransaction

		Private ReadOnly _participants As New List(Of ITransactionalElement)
		Private ReadOnly _isolationLevel As System.Data.IsolationLevel
		Private ReadOnly _name As String
		Private _connection As IDbConnection
		Private _physicalTransaction As IDbTransaction
		Private _isActive As Boolean

		''' <summary>Starts a transaction on a connection made by CreateConnection().</summary>
		Protected Sub New(transactionIsolationLevel As System.Data.IsolationLevel, name As String)
			_isolationLevel = transactionIsolationLevel
			_name = name
			BeforeConnect()
			Begin(CreateConnection())
		End Sub

		''' <summary>Starts a transaction on a connection made by CreateConnection(connectionString).</summary>
		Protected Sub New(transactionIsolationLevel As System.Data.IsolationLevel, name As String, connectionString As String)
			_isolationLevel = transactionIsolationLevel
			_name = name
			BeforeConnect()
			Begin(CreateConnection(connectionString))
		End Sub

		Private Sub Begin(connection As IDbConnection)
			_connection = connection
			If _connection.State <> ConnectionState.Open Then
				_connection.Open()
			End If
			_physicalTransaction = CreatePhysicalTransaction()
			_isActive = True
		End Sub

		''' <summary>Creates the (closed) connection the transaction runs on.</summary>
		Protected MustOverride Function CreateConnection() As IDbConnection
		''' <summary>Creates the (closed) connection the transaction runs on, for the given connection string.</summary>
		Protected MustOverride Function CreateConnection(connectionString As String) As IDbConnection
		''' <summary>Starts the physical transaction on ConnectionToUse (which is open by then).</summary>
		Protected MustOverride Function CreatePhysicalTransaction() As IDbTransaction

		''' <summary>Runs before the connection is created; TransactionComPlusBase starts its ambient transaction here.</summary>
		Friend Overridable Sub BeforeConnect()
		End Sub

		Friend Overridable Sub CommitPhysical()
			If _physicalTransaction IsNot Nothing Then
				_physicalTransaction.Commit()
			End If
		End Sub

		Friend Overridable Sub RollbackPhysical()
			If _physicalTransaction IsNot Nothing Then
				_physicalTransaction.Rollback()
			End If
		End Sub

		Public ReadOnly Property ConnectionToUse() As IDbConnection Implements ITransaction.ConnectionToUse
			Get
				Return _connection
			End Get
		End Property

		Public ReadOnly Property PhysicalTransaction() As IDbTransaction Implements ITransaction.PhysicalTransaction
			Get
				Return _physicalTransaction
			End Get
		End Property

		Public ReadOnly Property Name() As String Implements ITransaction.Name
			Get
				Return _name
			End Get
		End Property

		Public ReadOnly Property TransactionIsolationLevel() As System.Data.IsolationLevel Implements ITransaction.TransactionIsolationLevel
			Get
				Return _isolationLevel
			End Get
		End Property

		''' <summary>Makes participant part of this transaction (its Transaction becomes this one).</summary>
		Public Sub Add(participant As ITransactionalElement) Implements ITransaction.Add
			If participant Is Nothing OrElse _participants.Contains(participant) Then
				Return
			End If
			_participants.Add(participant)
			participant.Transaction = Me
		End Sub

		''' <summary>Takes participant out of this transaction.</summary>
		Public Sub Remove(participant As ITransactionalElement) Implements ITransaction.Remove
			If participant Is Nothing OrElse Not _participants.Remove(participant) Then
				Return
			End If
			participant.Transaction = Nothing
		End Sub

		''' <summary>Commits the work, tells each participant, then releases them and the connection.</summary>
		Public Overridable Sub Commit() Implements ITransaction.Commit
			CommitPhysical()
			For Each participant As ITransactionalElement In _participants.ToArray()
				participant.TransactionCommit()
			Next
			Finish()
		End Sub

		''' <summary>Undoes the work, tells each participant, then releases them and the connection.</summary>
		Public Overridable Sub Rollback() Implements ITransaction.Rollback
			RollbackPhysical()
			For Each participant As ITransactionalElement In _participants.ToArray()
				participant.TransactionRollback()
			Next
			Finish()
		End Sub

		Private Sub Finish()
			_isActive = False
			For Each participant As ITransactionalElement In _participants.ToArray()
				participant.Transaction = Nothing
			Next
			_participants.Clear()
			If _physicalTransaction IsNot Nothing Then
				_physicalTransaction.Dispose()
			End If
			If _connection IsNot Nothing Then
				_connection.Close()
				_connection.Dispose()
			End If
		End Sub

		''' <summary>Rolls back when neither Commit nor Rollback was called.</summary>
		Public Sub Dispose() Implements IDisposable.Dispose
			If _isActive Then
				Rollback()
			End If
			GC.SuppressFinalize(Me)
		End Sub

	End Class

	''' <summary>A transaction carried by an ambient System.Transactions transaction (the stand-in for a COM+
	''' context): the connection opens inside it and enlists, Commit completes it, Rollback abandons it.</summary>
	Public MustInherit Class TransactionComPlusBase
		Inherits TransactionBase

		Private _scope As TransactionScope

		Protected Sub New()
			MyBase.New(System.Data.IsolationLevel.ReadCommitted, "TransactionComPlus")
		End Sub

		Friend Overrides Sub BeforeConnect()
			Dim options As New TransactionOptions()
			options.IsolationLevel = System.Transactions.IsolationLevel.ReadCommitted
			_scope = New TransactionScope(TransactionScopeOption.RequiresNew, options)
		End Sub

		Friend Overrides Sub CommitPhysical()
			MyBase.CommitPhysical()
			_scope.Complete()
			_scope.Dispose()
		End Sub

		Friend Overrides Sub RollbackPhysical()
			MyBase.RollbackPhysical()
			_scope.Dispose()
		End Sub

	End Class

End Namespace

Namespace System.EnterpriseServices

	''' <summary>Marks a class that must run in its caller's context. Nothing reads the flag.</summary>
	<AttributeUsage(AttributeTargets.Class, Inherited:=True)> _
	Public NotInheritable Class MustRunInClientContextAttribute
		Inherits Attribute

		Public Sub New(val As Boolean)
		End Sub

	End Class

End Namespace
