' Registers how the typed view "VendorAllocationTypedView" maps onto the database view
' "vwVendorAllocation" in the "NewDB" catalog and "Default" schema. One element mapping sets the
' field count. Twelve field mappings then give each field's column name, OleDb type, size,
' precision, .NET type and position.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.OleDb

Namespace HelperClasses
Partial Friend Class PersistenceInfoProviderCore
	Inherits PersistenceInfoProviderBase

	Private Sub InitVendorAllocationTypedViewMappings()
		' The final 12 is the field count, matching the twelve field mappings below.
		Me.AddElementMapping("VendorAllocationTypedView", "NewDB", "Default", "vwVendorAllocation", 12)
		' The last argument is the field's position counted from 0. These calls use 0 through 11,
		' one per position, in the order fields are read.
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrEntityType", "strEntityType", False, OleDbType.VarWChar, 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "DtmTrxDate", "dtmTrxDate", False, OleDbType.Date, 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrTrxNo", "strTrxNo", False, OleDbType.VarWChar, 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
		' Amount columns map to Double with precision 15, not Decimal.
		Me.AddElementFieldMapping("VendorAllocationTypedView", "DecTrxAmount", "decTrxAmount", False, OleDbType.Double, 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrVendorId", "strVendorId", False, OleDbType.VarWChar, 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
		' BlnPosted and BlnVoid map to Int32 with precision 10, so callers read integers here.
		' BlnAllocated is a true Boolean.
		Me.AddElementFieldMapping("VendorAllocationTypedView", "BlnPosted", "blnPosted", False, OleDbType.Integer, 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 5)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "BlnVoid", "blnVoid", False, OleDbType.Integer, 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 6)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "DecAmountAllocated", "decAmountAllocated", False, OleDbType.Double, 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 7)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "BlnAllocated", "blnAllocated", False, OleDbType.Boolean, 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 8)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrTrxAllocation", "strTrxAllocation", False, OleDbType.VarWChar, 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
		' The two transaction-type text columns allow 100 characters rather than the 255 used by
		' the other string columns.
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrTransactionTypeEn", "strTransactionTypeEn", False, OleDbType.VarWChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
		Me.AddElementFieldMapping("VendorAllocationTypedView", "StrTransactionTypeAr", "strTransactionTypeAr", False, OleDbType.VarWChar, 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
	End Sub

End Class
End Namespace
