' Stand-in for System.Data.OleDb.OleDbDataAdapter (the Access OLE DB provider cannot run here):
' fills a DataTable or DataSet from its SelectCommand, an OleDbCommand, through the base class.

Imports System.Data.Common

Namespace System.Data.OleDb

	''' <summary>Fills DataTables from an OleDbCommand.</summary>
	Public NotInheritable Class OleDbDataAdapter
		Inherits DbDataAdapter

		Public Sub New()
		End Sub

		Public Sub New(ByVal selectCommand As OleDbCommand)
			Me.SelectCommand = selectCommand
		End Sub

	End Class

End Namespace
