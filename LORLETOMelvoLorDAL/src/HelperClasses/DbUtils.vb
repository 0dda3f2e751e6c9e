Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.OleDb

Namespace HelperClasses

	''' <summary>DbUtils class, to abstract most of the low level schema data access.</summary>
	Public Class DbUtils

#Region "Class Member Declarations"
		''' <summary>
		''' Key looked up in the configuration file by CreateConnection(). Renaming it here means
		''' renaming the config entry as well.
		''' </summary>
		Private Const connectionKeyString As String = "MainConnectionString"

		''' <summary>
		''' An empty value means the config has not been read yet. Once this holds a value,
		''' CreateConnection() uses it and never reads the config again. Assigning it directly
		''' therefore overrides the configured string for the whole process.
		''' </summary>
		Public Shared ActualConnectionString As String = String.Empty

		' timeout property
		''' <summary>The time-out value, in seconds, for the command to be aborted if the command is not finished. If this property is not set the default value of 30 seconds will be used when executing a command against the database</summary>
		Private Shared _commandTimeOut As Integer = 30

		''' <summary>Initializes a new instance of the DbUtils class.</summary>
		Private Sub New()
		End Sub

#End Region

#Region "Methods to create a IDbConnection and to open it"
		''' <summary>Public method to create a ADO.NET oleDbConnection object. Uses the connectionstring to create the connection.</summary>
		''' <returns>oleDbConnection</returns>
		''' <param name="connectionString"></param>
		Public Shared Function CreateConnection(ByVal connectionString As String) As OleDbConnection
			Return New OleDbConnection(connectionString)
		End Function

		''' <summary>Public method to create a ADO.NET oleDbConnection object. Reads the MainConnectionString string in the application configuration file and uses it to create the connection.</summary>
		''' <returns>oleDbConnection</returns>
		Public Shared Function CreateConnection() As OleDbConnection
			' Read from config
			If ActualConnectionString = String.Empty Then
				' If the config yields an empty string, the cache stays empty and the config is
				' read again on the next call.
				ActualConnectionString = ConfigFileHelper.ReadConnectionStringFromConfig(connectionKeyString)
			End If
			' The connection is returned closed. The caller opens and disposes it.
			Return DbUtils.CreateConnection(ActualConnectionString)
		End Function

		''' <summary>Public method to determine the connection to use: the connection of the containing transaction, or a new connection if there is no transaction.</summary>
		Public Shared Function DetermineConnectionToUse(ByVal containingTransaction As ITransaction) As System.Data.IDbConnection
			If containingTransaction Is Nothing Then
				' Each call without a transaction gets a separate connection, which the caller
				' owns.
				Return DbUtils.CreateConnection()
			Else
				' Within a transaction every call gets the transaction's own connection, so the
				' caller must not close or dispose it.
				Return containingTransaction.ConnectionToUse
			End If
		End Function
#End Region

#Region "Methods to create a IDbDataAdapter"
		''' <summary>Creates a data adapter which is able to use oleDb based SQL connections.</summary>
		''' <returns>A OleDb based dataadapter to use for TypedLists.</returns>
		Public Shared Function CreateDataAdapter() As OleDbDataAdapter
			Return New OleDbDataAdapter
		End Function

#End Region

#Region "Method to create a oleDbTransaction object"
		''' <summary>Creates a oleDbTransaction object.</summary>
		''' <param name="connectionToUse">The connection to bind the transaction to</param>
		''' <param name="isolationLevelToUse">The isolation level to start the transaction with.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>the oleDbTransaction object to use</returns>
		Public Shared Function CreateTransaction(ByVal connectionToUse As IDbConnection, ByVal isolationLevelToUse As IsolationLevel, ByVal name As String) As OleDbTransaction
			' DirectCast throws InvalidCastException for a connection that is not an
			' OleDbConnection. OleDb also requires the connection to be open before
			' BeginTransaction.
			Return DirectCast(connectionToUse, OleDbConnection).BeginTransaction(isolationLevelToUse)
		End Function

#End Region

		''' <summary>Sets and gets command time out value.</summary>
		Public Shared Property CommandTimeOut() As Integer
			Get
				Return _commandTimeOut
			End Get
			Set(ByVal value As Integer)
				_commandTimeOut = value
				' The value is copied into the query engine's shared setting, so it applies to
				' every later query in the process. Until this setter runs, the engine does not
				' receive the 30 held above.
				DynamicQueryEngineBase.CommandTimeOut = _commandTimeOut
			End Set
		End Property

	End Class

End Namespace
