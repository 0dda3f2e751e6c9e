' Registers how eight entities map onto tables of the "Default" schema in the "NewDB" catalog. For
' each entity, it records each field's source column, nullability, OleDb type, length, precision,
' identity setting and .NET type. Each Init method first calls AddElementMapping with the entity's
' field count, then calls AddElementFieldMapping once per field, passing field indexes 0 to count
' minus one in order. The count and the indexes must agree with each other and with the entity's
' field order, so adding, removing or reordering a column means editing the count and renumbering
' the trailing indexes together. Header and detail pairs share a 40-character id column of the
' same name.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace HelperClasses

	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' PurchaseReturnEntity has 23 fields, indexed 0 to 22. A new column would take index 23,
		''' and the 23 on the next line would become 24.
		''' </summary>
		Private Sub InitPurchaseReturnEntityMappings()
			' The arguments are, in order: the entity name, the catalog, the schema, the database
			' table, and the number of field mappings that follow for this entity.
			Me.AddElementMapping("PurchaseReturnEntity", "NewDB", "Default", "PurchaseReturn", 23)
			' Field mapping arguments run in this order: entity, field name, source column,
			' nullable flag, OleDb type, max length, scale, precision, identity flag, identity
			' sequence, type converter, .NET type and field index. Here the identity flag is True
			' and the sequence is "@@IDENTITY", so the key is generated by the database and read
			' back after an insert, not supplied by the caller.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' For VarWChar columns, the length argument is the maximum number of characters, here
			' 40. The False nullable flag means a value is required on every row.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrPurchaseReturnId", "strPurchaseReturnId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' The fourth argument is True, so this column and the next may hold NULL. Their .NET
			' type is still String, not a nullable wrapper.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' The currency column allows only 3 characters, far shorter than the 40 used for the
			' other id columns. Any value longer than that will not fit the column.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' OleDbType.Double is paired with System.Double throughout this class, with precision 15.
			' Rates, costs and amounts are therefore stored as floating-point values, not as
			' decimals.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			' Remarks columns use 255 characters and are nullable in every entity that has one
			' here.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrVendorPurchaseNumber", "strVendorPurchaseNumber", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 10)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 11)
			' Boolean columns use OleDbType.Boolean with length 2. This one is not nullable, so
			' every row needs an explicit True or False.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 12)
			' The posted date is nullable while BlnPosted is not, so a row can exist with no
			' posted date. Date columns pass 0 for length, scale and precision, because only text,
			' boolean and numeric columns set them.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 13)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
			' SmallInt is paired with Int16 and precision 5, so values are limited to the range
			' -32768 to 32767.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
			' From sintRecVer onward, PurchaseReturn, ReceiptVoucher and RequestForProposal end
			' with the same five columns, with identical types, lengths and nullability.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
			' strVer holds at most 10 characters, and it is the last field, so its index equals
			' the count minus one: 22 for 23 fields.
			Me.AddElementFieldMapping("PurchaseReturnEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
		End Sub

		''' <summary>
		''' PurchaseReturnDetailEntity has 10 fields, indexed 0 to 9. Its first eight columns match
		''' RequestForProposalDetailEntity, except for the header id column.
		''' </summary>
		Private Sub InitPurchaseReturnDetailEntityMappings()
			Me.AddElementMapping("PurchaseReturnDetailEntity", "NewDB", "Default", "PurchaseReturnDetail", 10)
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Same name, type and 40-character length as the header's strPurchaseReturnId, so
			' values copied from a header row fit this column unchanged.
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "StrPurchaseReturnId", "strPurchaseReturnId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Both the line number and the sort value are required Int32 columns with precision
			' 10, so every detail row must supply both.
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			' strSerial is nullable and limited to 5 characters. strProductId on the next line is
			' required and limited to 25.
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "StrSerial", "strSerial", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' The quantity is a Double like the costs below, so fractional quantities are
			' representable but carry floating-point rounding.
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			' There are two separate required cost columns, both Double. Nothing in this mapping
			' derives one from the other.
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "DecForeignCurrencyCost", "decForeignCurrencyCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			Me.AddElementFieldMapping("PurchaseReturnDetailEntity", "DecCost", "decCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
		End Sub

		''' <summary>
		''' ReceiptVoucherEntity has 26 fields, indexed 0 to 25.
		''' </summary>
		Private Sub InitReceiptVoucherEntityMappings()
			Me.AddElementMapping("ReceiptVoucherEntity", "NewDB", "Default", "ReceiptVoucher", 26)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrReceiptVoucherId", "strReceiptVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Both type columns are required Int32 values, and their converter argument is
			' Nothing, so the raw integers are stored and read without translation.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "IntReceiptType", "intReceiptType", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 4)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			' There are three required Double columns in a row, DecExchangeRate, DecAmountRate and
			' DecAmount. The mapping stores each independently.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			' The cheque number, cheque date and bank id are all nullable, so a voucher can be
			' saved without any of them.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
			' strAccountId is required and limited to 25 characters. ReceiptVoucherDetailEntity
			' declares the same column with the same length.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 13)
			' intMaxLineNoDetail is a required Int32 here and in RequestForProposalEntity, so
			' inserts must supply it even when there are no detail rows.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 14)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 17)
			' BlnReconciled and DecAmountReconciled are both required. This mirrors the
			' BlnAllocated and DecAmountAllocated pair in PurchaseReturnEntity.
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 19)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 21)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 22)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 23)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 24)
			Me.AddElementFieldMapping("ReceiptVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 25)
		End Sub

		''' <summary>
		''' ReceiptVoucherDetailEntity has 8 fields, indexed 0 to 7, and links to its header by a
		''' strReceiptVoucherId column of the same length.
		''' </summary>
		Private Sub InitReceiptVoucherDetailEntityMappings()
			Me.AddElementMapping("ReceiptVoucherDetailEntity", "NewDB", "Default", "ReceiptVoucherDetail", 8)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "StrReceiptVoucherId", "strReceiptVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			' Unlike the nullable 255-character remarks on the header, strDetail is required, so
			' each detail row needs a non-null string of up to 255 characters.
			Me.AddElementFieldMapping("ReceiptVoucherDetailEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>
		''' RegisterEntity maps only 2 fields and is the one entity here without a cntId identity
		''' column. Its column names also keep the same capitalisation as the field names.
		''' </summary>
		Private Sub InitRegisterEntityMappings()
			Me.AddElementMapping("RegisterEntity", "NewDB", "Default", "Register", 2)
			' Name is required, while Company on the next line may be NULL. Both are limited to 50
			' characters.
			Me.AddElementFieldMapping("RegisterEntity", "Name", "Name", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 0)
			Me.AddElementFieldMapping("RegisterEntity", "Company", "Company", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>
		''' RequestForProposalEntity has 14 fields, indexed 0 to 13.
		''' </summary>
		Private Sub InitRequestForProposalEntityMappings()
			Me.AddElementMapping("RequestForProposalEntity", "NewDB", "Default", "RequestForProposal", 14)
			Me.AddElementFieldMapping("RequestForProposalEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' The field name is StrRfpid, but the source column is strRFPId. Renaming the column
			' only changes the third argument, and code using the field name is unaffected.
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrRfpid", "strRFPId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("RequestForProposalEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("RequestForProposalEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 5)
			' BlnApproved is required, but the approval date and the approver name are nullable,
			' so an unapproved row can leave both empty.
			Me.AddElementFieldMapping("RequestForProposalEntity", "BlnApproved", "blnApproved", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 6)
			Me.AddElementFieldMapping("RequestForProposalEntity", "DtmApprovalDate", "dtmApprovalDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrApprovedBy", "strApprovedBy", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("RequestForProposalEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 9)
			Me.AddElementFieldMapping("RequestForProposalEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 12)
			Me.AddElementFieldMapping("RequestForProposalEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 13)
		End Sub

		''' <summary>
		''' RequestForProposalDetailEntity has 8 fields, indexed 0 to 7, and joins its header
		''' through the same strRFPId column name used there.
		''' </summary>
		Private Sub InitRequestForProposalDetailEntityMappings()
			Me.AddElementMapping("RequestForProposalDetailEntity", "NewDB", "Default", "RequestForProposalDetail", 8)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "StrRfpid", "strRFPId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "StrSerial", "strSerial", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' The last field is the quantity at index 7. The detail has no cost columns, unlike
			' PurchaseReturnDetailEntity.
			Me.AddElementFieldMapping("RequestForProposalDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		End Sub

		''' <summary>
		''' ScreenEntity has 7 fields, indexed 0 to 6. intSort sits at index 1, ahead of
		''' strScreenId, so the indexes follow this order rather than the order of importance.
		''' </summary>
		Private Sub InitScreenEntityMappings()
			Me.AddElementMapping("ScreenEntity", "NewDB", "Default", "Screen", 7)
			Me.AddElementFieldMapping("ScreenEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("ScreenEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			Me.AddElementFieldMapping("ScreenEntity", "StrMenu", "strMenu", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 2)
			Me.AddElementFieldMapping("ScreenEntity", "StrScreenId", "strScreenId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' The two name columns are both nullable and allow 250 characters each, so a screen
			' may have either one, both or neither.
			Me.AddElementFieldMapping("ScreenEntity", "StrNameEn", "strNameEn", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("ScreenEntity", "StrNameAr", "strNameAr", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' BlnSecurityPermission is required, so each screen row must store an explicit True or
			' False.
			Me.AddElementFieldMapping("ScreenEntity", "BlnSecurityPermission", "blnSecurityPermission", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 6)
		End Sub

	End Class

End Namespace
