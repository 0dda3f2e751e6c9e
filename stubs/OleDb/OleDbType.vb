' Stand-in for System.Data.OleDb.OleDbType: the column types the DAL's mappings name, with the
' OLE DB DBTYPE codes the real enumeration gives them.

Namespace System.Data.OleDb

	''' <summary>Data type of a parameter or column (the members the mappings use).</summary>
	Public Enum OleDbType
		''' <summary>DBTYPE_I2: Int16.</summary>
		SmallInt = 2
		''' <summary>DBTYPE_I4: Int32.</summary>
		[Integer] = 3
		''' <summary>DBTYPE_R8: Double.</summary>
		[Double] = 5
		''' <summary>DBTYPE_DATE: DateTime.</summary>
		[Date] = 7
		''' <summary>DBTYPE_BOOL: Boolean.</summary>
		[Boolean] = 11
		''' <summary>DBTYPE_UI1: Byte.</summary>
		UnsignedTinyInt = 17
		''' <summary>DBTYPE_WSTR (variable length): String.</summary>
		VarWChar = 202
		''' <summary>Long DBTYPE_WSTR (Access memo): String.</summary>
		LongVarWChar = 203
		''' <summary>Long DBTYPE_BYTES (Access OLE object): Byte().</summary>
		LongVarBinary = 205
	End Enum

End Namespace
