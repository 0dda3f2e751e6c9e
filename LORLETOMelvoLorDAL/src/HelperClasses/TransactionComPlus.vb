Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.EnterpriseServices

Namespace HelperClasses
	''' <summary>
	''' ComPlus bound transaction class. Specific implementation for .NET ComPlus bound transactions.</summary>
	''' <remarks>Runs under ComPlus Client Context.</remarks>
	<MustRunInClientContext(True)> _
	Public Class TransactionComPlus
		Inherits TransactionComPlusBase

		#Region "Class Overrides"

		''' <summary>Creates a DbConnection object, ready to use</summary>
		''' <returns>The connection to use in a transaction</returns>
		Protected Overrides Function CreateConnection() As System.Data.IDbConnection
			' DbUtilsComPlus is used here rather than DbUtils, matching the COM+ context this
			' class runs in.
			Dim toReturn As New DbUtilsComPlus()
			
			' By using a temporary DbUtilsComPlus object, we determine how to connect to the database to be used by
			' this transaction.
			Return toReturn.CreateConnection()
		End Function
		
		
		''' <summary>Creates a DbConnection object, ready to use</summary>
		''' <param name="connectionString">The connection string to use for creating the connection.</param>
		''' <returns>The connection to use in a transaction</returns>
		Protected Overrides Function CreateConnection(ByVal connectionString As String) As System.Data.IDbConnection
			Dim toReturn As New DbUtilsComPlus()
			
			' By using a temporary DbUtilsComPlus object, we determine how to connect to the database to be used by
			' this transaction.
			Return toReturn.CreateConnection(connectionString)
		End Function
		

		''' <summary>Factory method. Creates a physical DbTransaction object suited to the ConnectionToUse, so the physical transaction 
		''' object can be enlisted in the connection.</summary>
		''' <returns>ready to use instance.</returns>
		Protected Overrides Function CreatePhysicalTransaction() As System.Data.IDbTransaction
			' No ADO.NET transaction is opened, because commit and rollback are left to the COM+
			' context. Callers must not expect a physical transaction object from this class.
			Return Nothing
		End Function
		#End Region

	End Class
End Namespace
