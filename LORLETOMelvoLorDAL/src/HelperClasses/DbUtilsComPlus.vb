Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>DbUtils counterpart used by TransactionComPlus: creates the connections a COM+ bound transaction works on.</summary>
	''' <remarks>Reads the same MainConnectionString as DbUtils (and honours DbUtils.ActualConnectionString).</remarks>
	Public Class DbUtilsComPlus

		''' <summary>Initializes a new instance of the DbUtilsComPlus class.</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a connection with the configured MainConnectionString.</summary>
		''' <returns>the connection, not yet opened</returns>
		Public Function CreateConnection() As IDbConnection
			Return DbUtils.CreateConnection()
		End Function

		''' <summary>Creates a connection with the connection string passed in.</summary>
		''' <param name="connectionString">The connection string to use.</param>
		''' <returns>the connection, not yet opened</returns>
		Public Function CreateConnection(ByVal connectionString As String) As IDbConnection
			Return DbUtils.CreateConnection(connectionString)
		End Function

	End Class

End Namespace
