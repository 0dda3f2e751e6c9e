' Registers how eleven entities map onto tables in the "NewDB" catalog and "Default" schema, with
' one private Init…Mappings method per entity. Each method first declares the entity with
' AddElementMapping, giving its table name and field count. It then adds one
' AddElementFieldMapping per column, passing the entity field name, the column name, nullability,
' the OleDb type as an integer, length, scale, precision, the identity flag and identity
' expression, a converter (Nothing in every call here), the .NET type and a zero-based field
' index. The methods share no state beyond what these two inherited calls record. Within a method
' the element is registered before its fields, and the indexes run from 0 to count − 1 with no
' gaps.
Imports System.Data.OleDb

Namespace HelperClasses
Partial Friend Class PersistenceInfoProviderCore
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.PersistenceInfoProviderBase


	''' <summary>Inits AssetPurchaseEntity's mappings</summary>
	Private Sub InitAssetPurchaseEntityMappings()
		' The last argument, 26, is the number of fields the entity has. The field calls below use
		' indexes 0 through 25. Adding or removing a column therefore means changing this count
		' and renumbering every later index so that the two stay in step.
		Me.AddElementMapping("AssetPurchaseEntity", "NewDB", "Default", "AssetPurchase", 26)
		' CntId is the identity key. The True flag together with "@@IDENTITY" names the expression
		' used to obtain the value the database generated on insert. Precision 10 matches the ten
		' digits of Int32's maximum, 2,147,483,647. False in the fourth argument makes the column
		' required.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' Text columns use OleDbType.VarWChar, with the fifth argument as the maximum length in
		' characters (40 here) and scale and precision left at 0. The OleDbType enum is converted
		' with CInt because the type is passed as an integer.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrAssetPurchaseId", "strAssetPurchaseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' Date columns carry no length, scale or precision and surface on the entity as
		' System.DateTime. This one is required, so a header cannot be saved without a date.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' True in the fourth argument marks a nullable column. The original-document number and
		' its type (up to 150 characters) are optional, while the vendor id above is required.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' The currency id allows at most 3 characters, so a longer code will not fit the column as
		' declared.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' Rates and amounts map to OleDbType.Double with precision 15, roughly the significant
		' decimal digits a Double keeps. The .NET type is System.Double, so these are binary
		' floating-point values; for example, 0.1 + 0.2 is not stored as exactly 0.3.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DecExchangeFactor", "decExchangeFactor", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 10)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrVendorAssetPurchaseNumber", "strVendorAssetPurchaseNumber", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DecOtherExpenses", "decOtherExpenses", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 12)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 13)
		' Boolean flags declare a length of 2 and are required, so posted, allocated and void must
		' always hold True or False rather than null.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 14)
		' The posting date and general-ledger id are nullable, unlike the BlnPosted flag itself,
		' so an unposted header can leave both empty.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 15)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 16)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 17)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 19)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
		' The record-version column is a SmallInt with precision 5 (32,767 has five digits) and
		' maps to Int16, which limits it to −32,768 through 32,767. It is followed by four
		' required bookkeeping columns: date entered, user name, terminal name (both up to 50
		' characters) and a 10-character ver string. AssetType, AssetWaste and Bank repeat these
		' columns with the same types and sizes.
		Me.AddElementFieldMapping("AssetPurchaseEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 21)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 22)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 23)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 24)
		Me.AddElementFieldMapping("AssetPurchaseEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 25)
	End Sub


	''' <summary>Inits AssetPurchaseDetailEntity's mappings</summary>
	Private Sub InitAssetPurchaseDetailEntityMappings()
		' The detail table declares 10 fields, indexed 0 to 9. It carries a required 40-character
		' StrAssetPurchaseId of the same type and length as the column in AssetPurchase.
		Me.AddElementMapping("AssetPurchaseDetailEntity", "NewDB", "Default", "AssetPurchaseDetail", 10)
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "StrAssetPurchaseId", "strAssetPurchaseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' Line number and sort order are separate required integers, so the displayed order of
		' lines can differ from their numbering.
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
		' The serial allows only 5 characters and may be null.
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "StrSerial", "strSerial", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 4)
		' The asset id is required and limited to 25 characters, the same size used in
		' AssetWasteDetail.
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "StrAssetId", "strAssetId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' The unit abbreviation is limited to 3 characters and is optional, unlike the quantity
		' and the two cost columns that follow.
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		' Both a foreign-currency cost and a cost are stored as required Doubles. Any relation
		' between them is left to the code that sets them.
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "DecForeignCurrencyCost", "decForeignCurrencyCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		Me.AddElementFieldMapping("AssetPurchaseDetailEntity", "DecCost", "decCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
	End Sub


	''' <summary>Inits AssetStatusEntity's mappings</summary>
	Private Sub InitAssetStatusEntityMappings()
		' Three fields, indexed 0 to 2. No column here is flagged as identity, so the key is
		' written with whatever value the entity holds.
		Me.AddElementMapping("AssetStatusEntity", "NewDB", "Default", "AssetStatus", 3)
		' IntAssetStatusId is passed False and "" for the identity arguments, so it is treated as
		' an ordinary required integer.
		Me.AddElementFieldMapping("AssetStatusEntity", "IntAssetStatusId", "intAssetStatusId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
		' English and Arabic descriptions come as a pair of optional 100-character columns, a
		' pattern repeated in AssetType and Attachment.
		Me.AddElementFieldMapping("AssetStatusEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AssetStatusEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 2)
	End Sub


	''' <summary>Inits AssetTypeEntity's mappings</summary>
	Private Sub InitAssetTypeEntityMappings()
		' Eleven fields, indexed 0 to 10. CntId is again the generated identity key.
		Me.AddElementMapping("AssetTypeEntity", "NewDB", "Default", "AssetType", 11)
		Me.AddElementFieldMapping("AssetTypeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' The fiscal year is a required integer kept beside the 25-character asset type id.
		Me.AddElementFieldMapping("AssetTypeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrAssetTypeId", "strAssetTypeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
		' The depreciation period is a required integer. The unit it is counted in is not stated
		' by these mappings.
		Me.AddElementFieldMapping("AssetTypeEntity", "IntDepreciationPeriod", "intDepreciationPeriod", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 5)
		Me.AddElementFieldMapping("AssetTypeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 6)
		Me.AddElementFieldMapping("AssetTypeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("AssetTypeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 10)
	End Sub


	''' <summary>Inits AssetWasteEntity's mappings</summary>
	Private Sub InitAssetWasteEntityMappings()
		' Sixteen fields, indexed 0 to 15.
		Me.AddElementMapping("AssetWasteEntity", "NewDB", "Default", "AssetWaste", 16)
		' Unlike AssetPurchase, CntId here passes False and an empty identity string. It is
		' therefore mapped as a plain required integer, and the entity must carry the value to be
		' stored.
		Me.AddElementFieldMapping("AssetWasteEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrAssetWasteId", "strAssetWasteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 3)
		Me.AddElementFieldMapping("AssetWasteEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 4)
		' A single required source warehouse column of 40 characters, with no destination
		' warehouse among the mapped columns.
		Me.AddElementFieldMapping("AssetWasteEntity", "StrWarehouseFromId", "strWarehouseFromId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' As in AssetPurchase, the posted and void flags are required, while the posted date and
		' general-ledger id that follow them are nullable.
		Me.AddElementFieldMapping("AssetWasteEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 7)
		Me.AddElementFieldMapping("AssetWasteEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 8)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("AssetWasteEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
		Me.AddElementFieldMapping("AssetWasteEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 11)
		Me.AddElementFieldMapping("AssetWasteEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
		Me.AddElementFieldMapping("AssetWasteEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 15)
	End Sub


	''' <summary>Inits AssetWasteDetailEntity's mappings</summary>
	Private Sub InitAssetWasteDetailEntityMappings()
		' Eight fields, indexed 0 to 7. The detail shares the 40-character StrAssetWasteId column
		' with AssetWaste.
		Me.AddElementMapping("AssetWasteDetailEntity", "NewDB", "Default", "AssetWasteDetail", 8)
		' As in AssetWaste, CntId is not flagged as identity, so it is a plain required integer.
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "StrAssetWasteId", "strAssetWasteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "StrAssetId", "strAssetId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
		' The cost price is a required Double with precision 15, like the quantity above it.
		Me.AddElementFieldMapping("AssetWasteDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
	End Sub


	''' <summary>Inits AttachmentEntity's mappings</summary>
	Private Sub InitAttachmentEntityMappings()
		' Seven fields, indexed 0 to 6. CntId is the generated identity key.
		Me.AddElementMapping("AttachmentEntity", "NewDB", "Default", "Attachment", 7)
		Me.AddElementFieldMapping("AttachmentEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' Two required 40-character strings, an entity type and a transaction id, together with a
		' sort order. These are plain columns; no relation is declared here.
		Me.AddElementFieldMapping("AttachmentEntity", "StrEntityType", "strEntityType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AttachmentEntity", "StrTransactionId", "strTransactionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AttachmentEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
		Me.AddElementFieldMapping("AttachmentEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AttachmentEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' The file content is LongVarBinary with a maximum length of 1,073,741,823 (2^30 − 1)
		' bytes and maps to a Byte array, so a loaded attachment is held whole in memory. It is
		' nullable.
		Me.AddElementFieldMapping("AttachmentEntity", "BinFile", "binFile", True, CInt(OleDbType.LongVarBinary), 1073741823, 0, 0, False, "", Nothing, GetType(System.Byte()), 6)
	End Sub


	''' <summary>Inits AuditDetailEntity's mappings</summary>
	Private Sub InitAuditDetailEntityMappings()
		' Ten fields, indexed 0 to 9. Column names here use a different casing (AutoID, TrxID,
		' ReferenceID) from the entity field names. The third argument is the name of the column
		' in the table.
		Me.AddElementMapping("AuditDetailEntity", "NewDB", "Default", "AuditDetail", 10)
		' AutoId, not TrxId, is this table's generated identity.
		Me.AddElementFieldMapping("AuditDetailEntity", "AutoId", "AutoID", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AuditDetailEntity", "SerialNo", "SerialNo", True, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' TrxId here is a nullable integer, whereas in AuditMaster the same-named column is a
		' required identity.
		Me.AddElementFieldMapping("AuditDetailEntity", "TrxId", "TrxID", True, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		Me.AddElementFieldMapping("AuditDetailEntity", "FieldName", "FieldName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' Old and new values are LongVarWChar with a maximum of 536,870,911 (2^29 − 1) characters,
		' so a changed value of any practical size fits. Both may be null.
		Me.AddElementFieldMapping("AuditDetailEntity", "OldValue", "OldValue", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AuditDetailEntity", "NewValue", "NewValue", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AuditDetailEntity", "ReferenceId", "ReferenceID", True, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 6)
		' TableName and SourceTable also use the long-text type and are nullable, while TrxType
		' below is a required integer.
		Me.AddElementFieldMapping("AuditDetailEntity", "TableName", "TableName", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 7)
		Me.AddElementFieldMapping("AuditDetailEntity", "TrxType", "TrxType", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 8)
		Me.AddElementFieldMapping("AuditDetailEntity", "SourceTable", "SourceTable", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 9)
	End Sub


	''' <summary>Inits AuditMasterEntity's mappings</summary>
	Private Sub InitAuditMasterEntityMappings()
		' Nine fields, indexed 0 to 8.
		Me.AddElementMapping("AuditMasterEntity", "NewDB", "Default", "AuditMaster", 9)
		' TrxId is the identity here, generated by the database on insert.
		Me.AddElementFieldMapping("AuditMasterEntity", "TrxId", "TrxID", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' The English and Arabic screen names are nullable long-text columns. ScreenId is a
		' separate 255-character string.
		Me.AddElementFieldMapping("AuditMasterEntity", "ScreenNameE", "ScreenNameE", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AuditMasterEntity", "ScreenNameA", "ScreenNameA", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AuditMasterEntity", "ScreenId", "ScreenID", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 3)
		Me.AddElementFieldMapping("AuditMasterEntity", "TrxType", "TrxType", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 4)
		' The transaction date, transaction type and user id (up to 100 characters) are all
		' required.
		Me.AddElementFieldMapping("AuditMasterEntity", "TrxDate", "TrxDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
		Me.AddElementFieldMapping("AuditMasterEntity", "UserId", "UserID", False, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' The machine id uses the long-text type yet is not nullable, so every master row must
		' carry one.
		Me.AddElementFieldMapping("AuditMasterEntity", "MachineId", "MachineID", False, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 7)
		' The source transaction id is an optional 50-character string, not an integer like TrxId.
		Me.AddElementFieldMapping("AuditMasterEntity", "SourceTrxId", "SourceTrxID", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
	End Sub


	''' <summary>Inits AuditTypeEntity's mappings</summary>
	Private Sub InitAuditTypeEntityMappings()
		' Three fields, indexed 0 to 2. Id is not flagged as identity, so the stored value is the
		' one set on the entity.
		Me.AddElementMapping("AuditTypeEntity", "NewDB", "Default", "AuditType", 3)
		Me.AddElementFieldMapping("AuditTypeEntity", "Id", "ID", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
		' The entity field names Edescription and Adescription differ in case from their columns
		' EDescription and ADescription. Both are optional 50-character strings.
		Me.AddElementFieldMapping("AuditTypeEntity", "Edescription", "EDescription", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AuditTypeEntity", "Adescription", "ADescription", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 2)
	End Sub


	''' <summary>Inits BankEntity's mappings</summary>
	Private Sub InitBankEntityMappings()
		' Eleven fields, indexed 0 to 10. CntId is the generated identity key.
		Me.AddElementMapping("BankEntity", "NewDB", "Default", "Bank", 11)
		Me.AddElementFieldMapping("BankEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("BankEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
		' The sort order is a required integer separate from the 40-character bank id.
		Me.AddElementFieldMapping("BankEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		Me.AddElementFieldMapping("BankEntity", "StrBankId", "strBankId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' The English bank name is required, but the Arabic name on the next line is nullable.
		' Both allow 150 characters.
		Me.AddElementFieldMapping("BankEntity", "StrBankNameEn", "strBankNameEn", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("BankEntity", "StrBankNameAr", "strBankNameAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' The same record-version and bookkeeping columns as in AssetPurchase follow, with
		' identical types, sizes and required flags.
		Me.AddElementFieldMapping("BankEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 6)
		Me.AddElementFieldMapping("BankEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
		Me.AddElementFieldMapping("BankEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
		Me.AddElementFieldMapping("BankEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("BankEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 10)
	End Sub

End Class
End Namespace
