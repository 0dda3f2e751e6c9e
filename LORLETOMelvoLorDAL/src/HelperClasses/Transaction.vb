Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>Class which represents a database transaction.</summary>
	Public Class Transaction
		Inherits TransactionBase

		#Region "Constructors"
	
		''' <summary>CTor</summary>
		''' <param name="transactionIsolationLevel">The transaction isolation level.</param>
		''' <param name="name">The name of the transaction.</param>
		Public Sub New(ByVal transactionIsolationLevel As System.Data.IsolationLevel, ByVal name As String)
			' With no connection string, the connection comes from DbUtils.CreateConnection
			' without arguments.
			MyBase.New(transactionIsolationLevel, name)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="transactionIsolationLevel">The transaction isolation level.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <param name="connectionString">The connection string.</param>
		Public Sub New(ByVal transactionIsolationLevel As System.Data.IsolationLevel, ByVal name As String, ByVal connectionString As String)
			' The given connection string is used instead of the one DbUtils uses by default.
			MyBase.New(transactionIsolationLevel, name, connectionString)
		End Sub
		
		#End Region


		#Region "Class Overrides"

		''' <summary>Creates a DbConnection object, ready to use</summary>
		''' <returns>The connection to use in a transaction</returns>
		Protected Overrides Function CreateConnection() As IDbConnection
			' Called by the base class to obtain the connection the transaction runs on.
			Return DbUtils.CreateConnection()
		End Function
		
		''' <summary>Creates a DbConnection object, ready to use</summary>
		''' <param name="connectionString">The connection string to use for creating the connection.</param>
		''' <returns>The connection to use in a transaction</returns>
		Protected Overrides Function CreateConnection(ByVal connectionString As String) As IDbConnection
			Return DbUtils.CreateConnection(connectionString)
		End Function


		''' <summary>Factory method. Creates a physical DbTransaction object suited to the ConnectionToUse, so the physical transaction object can be enlisted in the connection.</summary>
		''' <returns>ready to use instance.</returns>
		Protected Overrides Function CreatePhysicalTransaction() As IDbTransaction
			' The physical transaction is started on ConnectionToUse, so the connection must exist
			' first. Isolation level and name are the ones passed to the constructor.
			return DbUtils.CreateTransaction(Me.ConnectionToUse, Me.TransactionIsolationLevel, Name)
		End Function
		#End Region

	End Class

End Namespace
