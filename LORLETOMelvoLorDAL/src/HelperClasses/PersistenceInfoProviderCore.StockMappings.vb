' Registers how each entity of the data layer maps to its database table and columns through the
' LLBLGen Pro persistence-info base class. Each private Init method follows the same two-step
' pattern: AddElementMapping names the entity, catalog, schema, table and field count, and then
' one AddElementFieldMapping call per field supplies the column name, nullability, OleDb type,
' length, precision, identity setting, .NET type and field index. The count given to
' AddElementMapping matches the number of field calls that follow, and the indexes run from 0
' without gaps. The methods share no state beyond the mapping store they fill, so their order
' relative to each other does not matter.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses

	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' Maps the service purchase header table, whose 25 fields mix document data, amounts,
		''' posting and allocation flags, and audit columns.
		''' </summary>
		Private Sub InitServicePurchaseEntityMappings()
			' The final argument, 25, is the field count, and the field calls below use indexes 0
			' through 24. Adding or removing a column means changing this number and renumbering
			' the trailing index arguments to match.
			Me.AddElementMapping("ServicePurchaseEntity", "NewDB", "Default", "ServicePurchase", 25)
			' The identity flag together with "@@IDENTITY" makes the layer leave cntId out of
			' inserts and read the new number back with SELECT @@IDENTITY afterwards. The type
			' is OleDbType.Integer, which pairs with System.Int32, and precision 10 covers Int32's
			' ten digits.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' The type is OleDbType.VarWChar, limited here to 40 characters. Every document ID
			' column in these headers and their detail tables uses this same length.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrServicePurchaseId", "strServicePurchaseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' The type is OleDbType.Date. Because the column is non-nullable, a date must be
			' present before the row is saved.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
			' Non-nullable, so a purchase cannot be saved without a vendor ID. Like the document
			' IDs, it is limited to 40 characters.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' This column and the next are both nullable, so a purchase may stand without any
			' source document. The reference is up to 40 characters, while its type text may run
			' to 150.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Non-nullable and only 3 characters long, so a currency ID of 4 or more characters
			' does not fit this column.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' The type is OleDbType.Double and the .NET type is System.Double with precision 15, so
			' amounts are binary floating point. A value such as 0.1 is held only approximately,
			' and 0.1 + 0.2 comes back as 0.30000000000000004.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DecExpenses", "decExpenses", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			' Also a non-nullable Double, so an exchange rate must be set before saving. A rate
			' such as 1/3 is stored only approximately.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			' Remarks are optional, with up to 255 characters. The same nullable 255-character
			' remarks column appears on each document header mapped here.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
			' The vendor's own purchase number is optional and shares the 40-character limit of
			' the other ID columns.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrVendorPurchaseNumber", "strVendorPurchaseNumber", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 10)
			' Discount and amount are non-nullable Doubles, so zero rather than Nothing stands for
			' "no discount".
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 11)
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DecTransactionAmount", "decTransactionAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 12)
			' The type is OleDbType.Boolean. Because the column is non-nullable, the flag is always
			' True or False and never Nothing.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
			' Nullable, unlike the non-nullable blnPosted flag above, so nothing in this mapping
			' ties a posted date to the posted flag. A row may carry either one without the other.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
			' Optional general ledger ID, 40 characters. The adjustment, transfer and waste
			' headers map the same nullable column.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 15)
			' Optional date, nullable in the same way as the posted date.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
			' Non-nullable allocation flag with a non-nullable Double amount after it. As with
			' posting, the mapping does not relate the flag to the amount.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 18)
			' Non-nullable void flag, present on each document header in this file.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 19)
			' The type is OleDbType.SmallInt, held in System.Int16, so the largest storable value is
			' 32767 and 32768 does not fit.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 20)
			' The entry date, user name, terminal name and strVer columns that close each header
			' mapping are all non-nullable, so each must be filled before an insert. The user and
			' terminal names allow 50 characters.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 21)
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 22)
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 23)
			' Limited to 10 characters, so a longer string does not fit.
			Me.AddElementFieldMapping("ServicePurchaseEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 24)
		End Sub
		''' <summary>
		''' Maps the stock adjustment header, 15 fields, with indexes 0 to 14 below. It lacks the
		''' currency, amount and vendor columns of the service purchase and adds a single warehouse
		''' and a line counter.
		''' </summary>
		Private Sub InitStockAdjustmentEntityMappings()
			Me.AddElementMapping("StockAdjustmentEntity", "NewDB", "Default", "StockAdjustment", 15)
			' Marked as an identity with "@@IDENTITY" in the same way as the service purchase, so
			' cntId is filled in by the database on insert.
			Me.AddElementFieldMapping("StockAdjustmentEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrStockAdjustmentId", "strStockAdjustmentId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
			' Exactly one warehouse per adjustment, required, 40 characters.
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' Non-nullable Int32, so it must hold a number, zero included, when saved. The detail
			' mapping below carries its own Int32 intLineNo column.
			Me.AddElementFieldMapping("StockAdjustmentEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 5)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 6)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 8)
			' The void flag sits at index 9 here. Indexes differ between headers, so the same
			' column name cannot be assumed to have the same position in another entity.
			Me.AddElementFieldMapping("StockAdjustmentEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 10)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 12)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
			Me.AddElementFieldMapping("StockAdjustmentEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 14)
		End Sub
		''' <summary>
		''' Maps the adjustment detail rows, 9 fields. Each row holds the header's ID, a line
		''' number, a sort order, a product and two quantities with a cost.
		''' </summary>
		Private Sub InitStockAdjustmentDetailEntityMappings()
			Me.AddElementMapping("StockAdjustmentDetailEntity", "NewDB", "Default", "StockAdjustmentDetail", 9)
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Same name and the same 40-character VarWChar type as strStockAdjustmentId in the
			' header mapping, so any header ID fits here unchanged.
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "StrStockAdjustmentId", "strStockAdjustmentId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Line number and sort order are separate non-nullable Int32 columns, so the order in
			' which lines are shown can differ from their line numbers.
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			' Product IDs are limited to 25 characters, shorter than the 40 used for the other ID
			' columns in this file. A 30-character product ID would fit a 40-character column but
			' not this one.
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' Optional unit abbreviation of at most 3 characters. Each detail mapping here defines
			' it the same way.
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Book quantity and actual quantity are stored side by side as non-nullable Doubles,
			' both required on every line.
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "DecBookQty", "decBookQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "DecActualQty", "decActualQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			Me.AddElementFieldMapping("StockAdjustmentDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		End Sub
		''' <summary>
		''' Maps the stock transfer header, 18 fields. Compared with the adjustment header, it adds
		''' the two original-document columns and replaces the single warehouse with a
		''' from-warehouse and a to-warehouse.
		''' </summary>
		Private Sub InitStockTransferEntityMappings()
			Me.AddElementMapping("StockTransferEntity", "NewDB", "Default", "StockTransfer", 18)
			Me.AddElementFieldMapping("StockTransferEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("StockTransferEntity", "StrStockTransferId", "strStockTransferId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Both original-document columns are optional, with the same 40 and 150 character
			' lengths as on the service purchase.
			Me.AddElementFieldMapping("StockTransferEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
			Me.AddElementFieldMapping("StockTransferEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("StockTransferEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 4)
			' The from-warehouse and to-warehouse are both required, 40 characters each. Nothing
			' in the mapping stops them from holding the same value.
			Me.AddElementFieldMapping("StockTransferEntity", "StrWarehouseFromId", "strWarehouseFromId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("StockTransferEntity", "StrWarehouseToId", "strWarehouseToId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
			Me.AddElementFieldMapping("StockTransferEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 7)
			' Non-nullable Int32 at index 8, the same column as the adjustment header's index 5.
			Me.AddElementFieldMapping("StockTransferEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 8)
			Me.AddElementFieldMapping("StockTransferEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
			Me.AddElementFieldMapping("StockTransferEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
			Me.AddElementFieldMapping("StockTransferEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
			Me.AddElementFieldMapping("StockTransferEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 12)
			Me.AddElementFieldMapping("StockTransferEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 13)
			Me.AddElementFieldMapping("StockTransferEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
			Me.AddElementFieldMapping("StockTransferEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
			Me.AddElementFieldMapping("StockTransferEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
			Me.AddElementFieldMapping("StockTransferEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 17)
		End Sub
		''' <summary>
		''' Maps the transfer detail rows, 8 fields. Unlike adjustment lines, they hold one quantity
		''' instead of a book and actual pair.
		''' </summary>
		Private Sub InitStockTransferDetailEntityMappings()
			Me.AddElementMapping("StockTransferDetailEntity", "NewDB", "Default", "StockTransferDetail", 8)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Uses the same column name and length as the transfer header's ID, so a header ID can
			' be copied into each of its lines as is.
			Me.AddElementFieldMapping("StockTransferDetailEntity", "StrStockTransferId", "strStockTransferId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' A single non-nullable Double quantity followed by the cost price. Both are required
			' on each line.
			Me.AddElementFieldMapping("StockTransferDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("StockTransferDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		End Sub
		''' <summary>
		''' Maps the stock waste header, 16 fields. It carries a from-warehouse but no to-warehouse
		''' and no intMaxLineNoDetail column, unlike the transfer header.
		''' </summary>
		Private Sub InitStockWasteEntityMappings()
			Me.AddElementMapping("StockWasteEntity", "NewDB", "Default", "StockWaste", 16)
			' Unlike the other tables' cntId, this one is not marked as an identity and has no
			' "@@IDENTITY" name. The value held by the entity is therefore written in the insert,
			' and no identity is read back afterwards.
			Me.AddElementFieldMapping("StockWasteEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("StockWasteEntity", "StrStockWasteId", "strStockWasteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("StockWasteEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
			Me.AddElementFieldMapping("StockWasteEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("StockWasteEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 4)
			' Required, 40 characters. It is the only warehouse column on this header.
			Me.AddElementFieldMapping("StockWasteEntity", "StrWarehouseFromId", "strWarehouseFromId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("StockWasteEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 6)
			Me.AddElementFieldMapping("StockWasteEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 7)
			Me.AddElementFieldMapping("StockWasteEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 8)
			Me.AddElementFieldMapping("StockWasteEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("StockWasteEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
			Me.AddElementFieldMapping("StockWasteEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 11)
			Me.AddElementFieldMapping("StockWasteEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
			Me.AddElementFieldMapping("StockWasteEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
			Me.AddElementFieldMapping("StockWasteEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("StockWasteEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 15)
		End Sub
		''' <summary>
		''' Maps the waste detail rows, 8 fields, laid out like the transfer detail at the same
		''' indexes.
		''' </summary>
		Private Sub InitStockWasteDetailEntityMappings()
			Me.AddElementMapping("StockWasteDetailEntity", "NewDB", "Default", "StockWasteDetail", 8)
			' Not an identity, the same as on the waste header, so the entity's own cntId value is
			' what gets inserted.
			Me.AddElementFieldMapping("StockWasteDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
			' Same name and length as the waste header's ID column, so a header ID fits each line
			' unchanged.
			Me.AddElementFieldMapping("StockWasteDetailEntity", "StrStockWasteId", "strStockWasteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("StockWasteDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("StockWasteDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("StockWasteDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("StockWasteDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Quantity and cost price are non-nullable Doubles, the same as on transfer lines.
			Me.AddElementFieldMapping("StockWasteDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("StockWasteDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		End Sub
		''' <summary>
		''' Maps the sysCounter table, 17 fields. Its table name starts in lower case, unlike the
		''' document tables. It holds counter settings, the current number, a formatted result and a
		''' set of nullable lock columns.
		''' </summary>
		Private Sub InitSysCounterEntityMappings()
			Me.AddElementMapping("SysCounterEntity", "NewDB", "Default", "sysCounter", 17)
			' An identity like most tables here, so cntId is assigned by the database on insert.
			Me.AddElementFieldMapping("SysCounterEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Nullable Int32, so a row may carry no fiscal year at all, and the entity then
			' returns Nothing for it.
			Me.AddElementFieldMapping("SysCounterEntity", "IntFiscalYear", "intFiscalYear", True, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			' Counter name, required, up to 50 characters.
			Me.AddElementFieldMapping("SysCounterEntity", "StrCounter", "strCounter", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' The standard prefix, the prefix and the suffix (index 8) are each nullable and
			' limited to 5 characters. A 6-character prefix does not fit.
			Me.AddElementFieldMapping("SysCounterEntity", "StrStandardPrefix", "strStandardPrefix", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' Optional format text of up to 30 characters.
			Me.AddElementFieldMapping("SysCounterEntity", "StrFormat", "strFormat", True, CInt(OleDbType.VarWChar), 30, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("SysCounterEntity", "StrPrefix", "strPrefix", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Start number and current number are non-nullable Int32 values, so each lies between
			' -2147483648 and 2147483647, and 2147483648 does not fit.
			Me.AddElementFieldMapping("SysCounterEntity", "IntStartNo", "intStartNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 6)
			Me.AddElementFieldMapping("SysCounterEntity", "IntCurrentNo", "intCurrentNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 7)
			Me.AddElementFieldMapping("SysCounterEntity", "StrSuffix", "strSuffix", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 8)
			' Optional and 40 characters long, the same length as the document ID columns above,
			' so a formatted counter of up to 40 characters can be copied into any of them.
			Me.AddElementFieldMapping("SysCounterEntity", "StrFormattedCounter", "strFormattedCounter", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			' Optional location and employee IDs, 40 characters each.
			Me.AddElementFieldMapping("SysCounterEntity", "StrLocationId", "strLocationId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 10)
			Me.AddElementFieldMapping("SysCounterEntity", "StrEmployeeId", "strEmployeeId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
			' The locked date, user name and terminal name are all nullable. They can be cleared
			' to Nothing, unlike the non-nullable entry and user columns on the document headers.
			Me.AddElementFieldMapping("SysCounterEntity", "DtmLockedDateEntered", "dtmLockedDateEntered", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
			Me.AddElementFieldMapping("SysCounterEntity", "StrLockedUserName", "strLockedUserName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
			Me.AddElementFieldMapping("SysCounterEntity", "StrLockedTerminalName", "strLockedTerminalName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
			' Mapped to System.String on a 255-character VarWChar column, not to System.Guid.
			' Whatever is stored here travels as text, and code that needs a Guid must convert it.
			Me.AddElementFieldMapping("SysCounterEntity", "GuidLock", "guidLock", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 15)
			' Non-nullable Boolean at the last index, 16, which matches the count of 17 given to
			' AddElementMapping.
			Me.AddElementFieldMapping("SysCounterEntity", "BlnTransaction", "blnTransaction", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 16)
		End Sub
		''' <summary>
		''' Maps the sysMessage table, the smallest mapping here, with 4 fields at indexes 0 to 3.
		''' </summary>
		Private Sub InitSysMessageEntityMappings()
			Me.AddElementMapping("SysMessageEntity", "NewDB", "Default", "sysMessage", 4)
			Me.AddElementFieldMapping("SysMessageEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Message ID, required and 40 characters long. This mapping does not mark it as an
			' identity or give it any uniqueness setting.
			Me.AddElementFieldMapping("SysMessageEntity", "StrMessageId", "strMessageId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' This column and the next are nullable 250-character text columns, so either message
			' text may be missing independently of the other.
			Me.AddElementFieldMapping("SysMessageEntity", "StrMessageEn", "strMessageEn", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 2)
			Me.AddElementFieldMapping("SysMessageEntity", "StrMessageAr", "strMessageAr", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 3)
		End Sub

	End Class

End Namespace
