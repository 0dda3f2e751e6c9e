' Registers, with the persistence info base class, how five entity types map onto tables in the
' "NewDB" catalog's "Default" schema, column by column. Each private Init method first declares
' the entity's table and its field count, then adds one field mapping per column, with field
' indices that run from 0 upward without gaps. The methods keep no state of their own; the only
' thing linking them is the registration held by the base class. Within each method the table
' declaration comes ahead of its field mappings, and each entity name string is repeated exactly
' in every call. Three header entities and two line-item entities are covered.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' Maps the quotation header table: 23 columns at indices 0 to 22. They run from the
		''' identity key through the document, customer and warehouse columns to the five columns at
		''' the end, which also close the receipt voucher and return headers with the same names,
		''' types and widths.
		''' </summary>
		Private Sub InitCustomerQuotationEntityMappings()
			' The final 23 equals the number of AddElementFieldMapping calls below (indices 0
			' through 22). Adding or removing a column means changing this count and renumbering
			' the indices together.
			Me.AddElementMapping("CustomerQuotationEntity", "NewDB", "Default", "CustomerQuotation", 23)
			' cntId is the only column in this method flagged as identity. "@@IDENTITY" in the
			' sequence slot names the Jet/SQL Server function that returns the last identity value
			' created on the connection. Precision 10 is the digit count of the largest Int32,
			' 2147483647.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' The arguments after the column name are: nullable, column type code, maximum length,
			' scale, precision, identity flag, sequence name, type converter, .NET type and field
			' index. The type codes are OleDbType values: VarWChar, Integer, SmallInt, Double,
			' Date, Boolean.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrCustomerQuotationId", "strCustomerQuotationId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Every Boolean column in these mappings is given length 2 with no scale or precision.
			' This flag is non-nullable, so each row must carry a value.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "BlnCreditInvoice", "blnCreditInvoice", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 2)
			' Date columns carry no length, scale or precision. dtmDate is required, while
			' dtmPostedDate below is nullable.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
			' Optional text capped at 100 characters. The True in the nullable position is what
			' lets this and the other optional columns stay empty.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrDelivery", "strDelivery", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrReference", "strReference", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' The customer key is required and 40 characters wide, the same width as the customer
			' key in the receipt voucher and return headers.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 7)
			' The original-document type allows 150 characters, wider than the 40 allowed for the
			' original document column just above.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "BlnPrinted", "blnPrinted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 11)
			' Double columns use precision 15, the count of significant decimal digits a
			' System.Double reliably holds, with scale 0.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 12)
			' An Integer column with precision 10. Its identity flag is False, unlike cntId, so
			' the database does not generate its value.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 13)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 14)
			' A nullable date mapped to System.DateTime. Whether the column may be empty is
			' carried by the nullable flag, not by the .NET type given here.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 15)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrSalesEmployeeId", "strSalesEmployeeId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 16)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
			' SmallInt maps to System.Int16 with precision 5, the digit count of its largest
			' value, 32767.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
			' The last field is at index 22, matching the count of 23 declared for this table. Its
			' 10-character limit is the narrowest text width in this header.
			Me.AddElementFieldMapping("CustomerQuotationEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
		End Sub

		''' <summary>
		''' Maps the quotation line table: 9 columns at indices 0 to 8, holding the quotation id,
		''' line number, sort position, product, unit, quantity, price and discount.
		''' </summary>
		Private Sub InitCustomerQuotationDetailEntityMappings()
			' The field count 9 matches the nine field mappings below.
			Me.AddElementMapping("CustomerQuotationDetailEntity", "NewDB", "Default", "CustomerQuotationDetail", 9)
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' Same name and 40-character width as the quotation header's id column, so any header
			' id value fits here unchanged.
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "StrCustomerQuotationId", "strCustomerQuotationId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			' The product id is capped at 25 characters, narrower than the 40 used for the
			' document and customer ids.
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' The unit abbreviation is optional and limited to 3 characters.
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Quantity, price and discount are all required doubles, so a line with no discount
			' must still store a number rather than leave the column empty.
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			Me.AddElementFieldMapping("CustomerQuotationDetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		End Sub

		''' <summary>
		''' Maps the receipt voucher table, the widest here at 31 columns (indices 0 to 30). Besides
		''' the usual header columns it carries payment, currency, cheque and bank columns. Its
		''' reconciled, allocated and deposited flags are each followed by an amount or id column.
		''' </summary>
		Private Sub InitCustomerReceiptVoucherEntityMappings()
			' 31 matches the field mappings below, so the count and the index sequence have to
			' change together.
			Me.AddElementMapping("CustomerReceiptVoucherEntity", "NewDB", "Default", "CustomerReceiptVoucher", 31)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrCustomerReceiptVoucherId", "strCustomerReceiptVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' The payment type is held as a required Int32 code rather than as text.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnDepositToCashAccount", "blnDepositToCashAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 3)
			' The cash account id is nullable and 25 characters wide, even though the
			' blnDepositToCashAccount flag just above is required.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' The currency id is a required 3-character code.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 7)
			' The exchange rate and the amount columns are required doubles; the mapping records
			' only their type and precision, not any relation between them.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
			' Cheque number, cheque date, bank and bank account are all nullable, so a voucher row
			' can be stored without any of them.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 13)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 15)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 16)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 17)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 18)
			' The reconciled, allocated and deposited flags are required. The amounts beside them
			' are required doubles, while the bank deposit id is nullable.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 19)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 20)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 21)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 22)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 23)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 24)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 25)
			' The five trailing columns from sintRecVer to strVer repeat the quotation header's
			' types and widths exactly, here at indices 26 to 30.
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 26)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 27)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 28)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 29)
			Me.AddElementFieldMapping("CustomerReceiptVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 30)
		End Sub

		''' <summary>
		''' Maps the return header table: 23 columns at indices 0 to 22. Its columns overlap the
		''' quotation header's but differ: it has no delivery, reference or sales employee columns
		''' and adds general ledger and allocation columns. As a result the same field names sit at
		''' different indices in the two entities.
		''' </summary>
		Private Sub InitCustomerReturnEntityMappings()
			' The count 23 is the same as the quotation header's, yet DtmDate is at index 3 there
			' and index 2 here. Indices therefore cannot be copied from one method to the other.
			Me.AddElementMapping("CustomerReturnEntity", "NewDB", "Default", "CustomerReturn", 23)
			Me.AddElementFieldMapping("CustomerReturnEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrCustomerReturnId", "strCustomerReturnId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("CustomerReturnEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' blnCredit here takes the place of the quotation header's blnCreditInvoice; it is a
			' different column name mapped the same way.
			Me.AddElementFieldMapping("CustomerReturnEntity", "BlnCredit", "blnCredit", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 6)
			Me.AddElementFieldMapping("CustomerReturnEntity", "BlnPrinted", "blnPrinted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 7)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("CustomerReturnEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
			Me.AddElementFieldMapping("CustomerReturnEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 11)
			Me.AddElementFieldMapping("CustomerReturnEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 12)
			Me.AddElementFieldMapping("CustomerReturnEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 13)
			' The general ledger id is nullable and 40 characters wide, matching the receipt
			' voucher's column of the same name.
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("CustomerReturnEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
			Me.AddElementFieldMapping("CustomerReturnEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
			Me.AddElementFieldMapping("CustomerReturnEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
			' The trailing five columns keep indices 18 to 22, the same positions they hold in the
			' quotation header.
			Me.AddElementFieldMapping("CustomerReturnEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
			Me.AddElementFieldMapping("CustomerReturnEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
			Me.AddElementFieldMapping("CustomerReturnEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
		End Sub

		''' <summary>
		''' Maps the return line table: 10 columns at indices 0 to 9. It follows the quotation line
		''' layout up to the sales price, then adds decCostPrice at index 8, which moves decDiscount
		''' from index 8 to index 9.
		''' </summary>
		Private Sub InitCustomerReturnDetailEntityMappings()
			' The count 10 is one more than the quotation line's 9 because of the added cost price
			' column.
			Me.AddElementMapping("CustomerReturnDetailEntity", "NewDB", "Default", "CustomerReturnDetail", 10)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' The return id has the same name and 40-character width as the return header's id
			' column.
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "StrCustomerReturnId", "strCustomerReturnId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			' The cost price is a required double, mapped the same way as the sales price.
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			' decDiscount closes the table at index 9, one past where the quotation line places
			' it, which keeps the indices contiguous up to the declared count of 10.
			Me.AddElementFieldMapping("CustomerReturnDetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
		End Sub

	End Class
End Namespace
