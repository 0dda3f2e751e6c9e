' Registers, with the LLBLGen persistence info provider base, how six customer document entities
' map onto tables in catalog "NewDB" under schema "Default", and how each entity field maps onto a
' column. Each Init method first calls AddElementMapping with the entity name, catalog, schema,
' table and field count. It then makes one AddElementFieldMapping call per field, giving the
' entity field name, column name, nullability, OleDbType, maximum length, scale, precision,
' identity flag, identity sequence name, type converter, .NET type and, last, the field's index.
' The methods share only the mapping store in the base class, keyed by entity name, so an entity's
' element mapping comes before its field mappings. Several entities repeat the same columns with
' the same types and lengths.
Namespace HelperClasses
Partial Class PersistenceInfoProviderCore
    Inherits SD.LLBLGen.Pro.ORMSupportClasses.PersistenceInfoProviderBase

    ''' <summary>
    ''' Maps CustomerAssetSaleDetailEntity as ten fields: an identity key, a 40-character document
    ''' id, a line number and a sort value, a 25-character asset id, a unit abbreviation and four
    ''' Double amounts. Only strUnitAbbreviation is declared nullable here.
    ''' </summary>
    Private Sub InitCustomerAssetSaleDetailEntityMappings()
        ' The trailing 10 is the field count, and the field indexes below run 0 through 9 to fill
        ' exactly that many slots. Adding a column therefore means raising this to 11 and giving
        ' the new field index 10.
        MyBase.AddElementMapping("CustomerAssetSaleDetailEntity", "NewDB", "Default", "CustomerAssetSaleDetail", 10)
        ' cntId is this entity's only field flagged as identity (the True after precision 10).
        ' "@@IDENTITY" is passed as the sequence name through which the generated key of an
        ' inserted row is read back. Length and scale are 0 because an Integer column has neither,
        ' and precision 10 covers the ten digits an Int32 can hold.
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        ' VarWChar is a variable-length Unicode string column. The 40 is its maximum length in
        ' characters, and scale and precision stay 0 for text.
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "StrCustomerAssetSaleId", "strCustomerAssetSaleId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "StrAssetId", "strAssetId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
        ' strUnitAbbreviation is the entity's one nullable column (the True in fourth position)
        ' and is limited to 3 characters.
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
        ' Quantities and prices are declared OleDbType.Double with precision 15, the number of
        ' significant decimal digits a System.Double reliably keeps. The .NET type passed at the
        ' end is System.Double to match.
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
        MyBase.AddElementFieldMapping("CustomerAssetSaleDetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
    End Sub
    ''' <summary>
    ''' Maps CustomerCreditMemoEntity as 23 fields. Its layout matches CustomerDebitMemoEntity
    ''' position by position, with the same names, types, lengths and nullability, and the two
    ''' differ only in the purpose id column at index 4.
    ''' </summary>
    Private Sub InitCustomerCreditMemoEntityMappings()
        ' The count 23 matches indexes 0 through 22 below. A column appended after strVer would
        ' take index 23, and this count would then become 24.
        MyBase.AddElementMapping("CustomerCreditMemoEntity", "NewDB", "Default", "CustomerCreditMemo", 23)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrCustomerCreditMemoId", "strCustomerCreditMemoId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
        ' The purpose id is 25 characters, the same width as strAssetId and strProductId, while
        ' document and customer ids are 40 and the currency id is 3.
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrCreditMemoPurposeId", "strCreditMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
        ' The exchange rate, amount rate and amount are three separate non-nullable Doubles. The
        ' mapping stores each one and derives none of them from the others.
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
        ' Boolean flags are declared with length 2 and are not nullable. This holds for blnPosted,
        ' blnReconciled, blnAllocated and blnVoid.
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
        ' dtmPostedDate and strGeneralLedgerId are nullable while blnPosted is not. The mapping
        ' itself does not tie these values together.
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
        ' sintRecVer is the only SmallInt column here, mapped to Int16 with precision 5, which
        ' limits it to -32768 through 32767. It and the four columns after it (dtmDateEntered,
        ' 50-character strUserName and strTerminalName, 10-character strVer) form the same closing
        ' group in the credit memo, debit memo, delivery note and payment voucher mappings, always
        ' at the last five indexes.
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
        MyBase.AddElementFieldMapping("CustomerCreditMemoEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
    End Sub
    ''' <summary>
    ''' Maps CustomerDebitMemoEntity with the same 23-field layout as the credit memo above. Only
    ''' index 4 differs, being strDebitMemoPurposeId in place of strCreditMemoPurposeId.
    ''' </summary>
    Private Sub InitCustomerDebitMemoEntityMappings()
        MyBase.AddElementMapping("CustomerDebitMemoEntity", "NewDB", "Default", "CustomerDebitMemo", 23)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrCustomerDebitMemoId", "strCustomerDebitMemoId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
        ' Same 25-character, non-nullable shape as the credit memo's purpose id, at the same
        ' index.
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrDebitMemoPurposeId", "strDebitMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
        MyBase.AddElementFieldMapping("CustomerDebitMemoEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
    End Sub
    ''' <summary>
    ''' Maps CustomerDeliveryNoteEntity as 19 fields. Besides the key, id, date and customer it has
    ''' nullable strReference, strDeliverTo and original-document columns, a required 40-character
    ''' warehouse id, a Double transaction discount and a line counter. In place of the memo posting
    ''' group it has blnVoid and blnProcessed.
    ''' </summary>
    Private Sub InitCustomerDeliveryNoteEntityMappings()
        ' The count 19 covers indexes 0 through 18, ending with the closing strVer field.
        MyBase.AddElementMapping("CustomerDeliveryNoteEntity", "NewDB", "Default", "CustomerDeliveryNote", 19)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrCustomerDeliveryNoteId", "strCustomerDeliveryNoteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrReference", "strReference", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrDeliverTo", "strDeliverTo", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
        ' strOriginalDocument is 40 characters and strOriginalDocumentType is 150, and both are
        ' nullable, so a note can be stored without either.
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 7)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 8)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
        ' intMaxLineNoDetail is a required Int32 on the note, while the detail entity below keeps
        ' its own intLineNo per row. Nothing in these mappings links the two values.
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 11)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 12)
        ' blnProcessed is not nullable, like the other Boolean flags in this file.
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "BlnProcessed", "blnProcessed", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 14)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 15)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 17)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 18)
    End Sub
    ''' <summary>
    ''' Maps CustomerDeliveryNoteDetailEntity with the same ten-field shape as
    ''' CustomerAssetSaleDetailEntity. The only difference is strProductId at index 4 where the
    ''' asset sale detail has strAssetId, and both are 25 characters.
    ''' </summary>
    Private Sub InitCustomerDeliveryNoteDetailEntityMappings()
        MyBase.AddElementMapping("CustomerDeliveryNoteDetailEntity", "NewDB", "Default", "CustomerDeliveryNoteDetail", 10)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        ' strCustomerDeliveryNoteId here has the same name, type and 40-character length as the
        ' column in CustomerDeliveryNoteEntity. Widening one without the other would leave the two
        ' mappings declaring different lengths for matching values.
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "StrCustomerDeliveryNoteId", "strCustomerDeliveryNoteId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        ' intLineNo and intSort are separate required Int32 columns, so the sort value is stored
        ' independently of the line number.
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
        MyBase.AddElementFieldMapping("CustomerDeliveryNoteDetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
    End Sub
    ''' <summary>
    ''' Maps CustomerPaymentVoucherEntity, the widest mapping here at 28 fields. It follows the memo
    ''' layout but adds an integer payment type id at index 2 and has no purpose id, so the date
    ''' moves to 3 and the customer to 4, while the currency and amounts keep indexes 5 to 8. Five
    ''' nullable cheque and account columns then sit between the amount and strRemarks, which lands
    ''' at 14.
    ''' </summary>
    Private Sub InitCustomerPaymentVoucherEntityMappings()
        ' The count 28 covers indexes 0 through 27, with the closing sintRecVer group at 23 to 27.
        MyBase.AddElementMapping("CustomerPaymentVoucherEntity", "NewDB", "Default", "CustomerPaymentVoucher", 28)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrCustomerPaymentVoucherId", "strCustomerPaymentVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        ' intPaymentTypeId is a required Int32 with precision 10, declared the same way as the
        ' line numbers.
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
        ' The cheque id (25 characters), cheque number (50) and cheque date are all nullable, so a
        ' voucher row can be stored without cheque details.
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrChequeId", "strChequeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 9)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
        ' The bank and cash account ids are both nullable 25-character columns, and the mapping
        ' requires neither one.
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 14)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 17)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 19)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 21)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 22)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 23)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 24)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 25)
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 26)
        ' strVer takes index 27, the last slot the count of 28 allows.
        MyBase.AddElementFieldMapping("CustomerPaymentVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 27)
    End Sub

End Class
End Namespace
