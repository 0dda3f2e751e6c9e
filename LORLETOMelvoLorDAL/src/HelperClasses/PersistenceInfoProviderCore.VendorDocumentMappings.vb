Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
Partial Class PersistenceInfoProviderCore
	Inherits PersistenceInfoProviderBase

	''' <summary> Inits VendorCreditMemoEntity's mappings</summary>
	Private Sub InitVendorCreditMemoEntityMappings()
		' The last argument, 23, is the field count. It must equal the number of field mappings
		' below, whose indices run 0 to 22. Adding or removing a column means changing both.
		Me.AddElementMapping("VendorCreditMemoEntity", "NewDB", "Default", "VendorCreditMemo", 23)
		' The type codes are written by their OleDbType names: Integer, VarWChar, Date, Double,
		' Boolean and SmallInt. True with "@@IDENTITY" marks cntId as the Access AutoNumber
		' key, whose new value is read back after an insert through @@IDENTITY.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' For type VarWChar the length is counted in characters. This ID takes at most 40, and a
		' longer value does not fit the column.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrVendorCreditMemoId", "strVendorCreditMemoId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' The document date is a required Date at index 2, so Nothing cannot be saved here, unlike
		' DtmPostedDate at index 11, which is mapped nullable.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
		' The vendor ID is required and capped at 40 characters, the same width as the memo's own
		' ID column above it. The debit memo and both voucher mappings give StrVendorId this same
		' 40-character width.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' The purpose ID is required and limited to 25 characters, shorter than the 40 used for
		' the memo and vendor IDs. The debit memo mapping uses the same index 4 and the same
		' length for its purpose column.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrCreditMemoPurposeId", "strCreditMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
		' The currency ID column holds at most 3 characters.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' Precision 15 is the significant-digit count of a double-precision value. Scale stays 0
		' because the column is floating point, not fixed decimal. All amount and rate fields
		' share this mapping.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
		' DecAmountRate at index 7 is a required double like the exchange rate before it. Because
		' the values are binary floating point, a decimal amount such as 0.1 is stored only
		' approximately, and sums built from several such fields can differ from exact decimal
		' arithmetic in the last digits.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		' The mapping records no formula tying DecAmount to DecAmountRate or DecExchangeRate. Each
		' of the three is stored as given and must carry its own value on save.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		' The fourth argument is the nullability flag. Remarks may be Nothing, while every field
		' passed False must carry a value when saved. The length of 255 matches the largest Access
		' Text column.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
		' Boolean flags are mapped non-nullable, so each must be True or False on save, never
		' Nothing.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
		' The posted date may be Nothing. The mapping sets no link between it and BlnPosted.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
		' The general ledger ID is nullable with a 40-character limit, so a memo can be saved with
		' it left as Nothing. The mapping sets no rule linking it to BlnPosted.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
		' BlnReconciled and DecAmountReconciled at indices 13 and 14 form a flag-and-amount pair,
		' and both are required. The allocation pair at 15 and 16 follows the same pattern.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
		' The reconciled amount cannot be Nothing even when BlnReconciled is False. A row that has
		' not been reconciled still needs a number here, for example 0.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
		' The allocation flag and the amount at index 16 have the same types, nullability and
		' precision as the reconciliation pair above.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
		' The void flag is a required Boolean at index 17. The same flag sits at index 17 in the
		' debit memo, 23 in the payment voucher and 25 in the receipt voucher.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
		' sintRecVer maps to Int16 with precision 5, so it holds -32768 to 32767.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
		' The entry date is required, unlike the posted date, so every save must supply it.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
		' The user and terminal names are both required and limited to 50 characters each.
		' Together with strVer at index 22, they close every mapping in this file.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
		' The terminal name has the same 50-character limit and required flag as the user name
		' above.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
		' Index 22 is the last one and must stay one below the field count of 23 passed to
		' AddElementMapping.
		Me.AddElementFieldMapping("VendorCreditMemoEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
	End Sub

	''' <summary> Inits VendorDebitMemoEntity's mappings</summary>
	Private Sub InitVendorDebitMemoEntityMappings()
		' Same columns, types, lengths and indices as the credit memo mapping, except the ID and
		' purpose columns. 23 fields, indices 0 to 22.
		Me.AddElementMapping("VendorDebitMemoEntity", "NewDB", "Default", "VendorDebitMemo", 23)
		' The debit memo key uses the same identity setup as the credit memo, with its value read
		' back through @@IDENTITY after an insert.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' The debit memo ID takes the same 40-character, non-nullable VarWChar mapping as the
		' credit memo ID at the same index 1.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrVendorDebitMemoId", "strVendorDebitMemoId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' The debit memo purpose ID is at index 4 and limited to 25 characters, matching the
		' credit memo's purpose column.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrDebitMemoPurposeId", "strDebitMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
		' The currency ID holds at most 3 characters, as in every mapping in this file.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
		' The exchange rate, amount rate and amount at indices 6 to 8 are required doubles with
		' precision 15 and scale 0, as in the credit memo.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		' Remarks are the only nullable text in this block besides the general ledger ID, and they
		' hold up to 255 characters.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
		' The posted date may be Nothing, while BlnPosted at index 10 must always be True or
		' False.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
		' The reconciliation and allocation pairs keep the same indices, 13 to 16, as in the
		' credit memo.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
		' sintRecVer is Int16 here as well, so it cannot go past 32767.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
		' Index 22 is the last and must stay one below the field count of 23 passed to
		' AddElementMapping.
		Me.AddElementFieldMapping("VendorDebitMemoEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
	End Sub

	''' <summary> Inits VendorPaymentVoucherEntity's mappings</summary>
	Private Sub InitVendorPaymentVoucherEntityMappings()
		' 29 fields, indices 0 to 28. IntPaymentTypeId sits at index 2, so every later index is
		' shifted by one against the memo mappings. Index numbers cannot be copied between these
		' entities.
		Me.AddElementMapping("VendorPaymentVoucherEntity", "NewDB", "Default", "VendorPaymentVoucher", 29)
		' The payment voucher key is the same identity-with-@@IDENTITY mapping used by both memo
		' entities.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' The voucher ID is required and capped at 40 characters, like the memo IDs.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrVendorPaymentVoucherId", "strVendorPaymentVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' Precision 10 is the digit count of Int32, whose range is -2147483648 to 2147483647. The
		' payment type ID is required.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		' DtmDate is at index 3 here but at index 2 in the memo mappings, because IntPaymentTypeId
		' takes index 2.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
		' The vendor ID is at index 4 here but at index 3 in the memos.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
		' From StrCurrencyId at index 5 through DecAmount at index 8, the indices match the memo
		' mappings. The voucher has no purpose column, which balances the payment type column
		' added at index 2.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		' The amount is required. The cheque, bank and cash columns that follow, at indices 9 to
		' 14, all come before remarks.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		' The cheque, bank and cash account fields are all nullable, so a payment voucher can be
		' saved with any or none of them set.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrChequeId", "strChequeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 9)
		' The cheque number allows 50 characters, twice the 25 allowed for the cheque ID above it.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
		' The cheque date is a nullable Date, so a voucher without a cheque can leave it as
		' Nothing.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
		' The bank account and cash account IDs are each limited to 25 characters, while the bank
		' ID at index 14 allows 40.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
		' The bank ID is nullable with a 40-character limit. It is the last column of the
		' payment-detail block, so remarks land at index 15.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 14)
		' Remarks sit at index 15 in both voucher mappings. Indices 15 to 22 name the same columns
		' in both the payment and the receipt voucher.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 15)
		' The posted flag and posted date at indices 16 and 17 follow the same required-flag and
		' nullable-date pattern as the memos.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 16)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 17)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 18)
		' The reconciliation pair is at indices 19 and 20 here, six higher than in the memos.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 19)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 20)
		' The allocation pair is at indices 21 and 22, the same positions as in the receipt
		' voucher.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 21)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 22)
		' The void flag is at index 23 here but at 25 in the receipt voucher, which puts its
		' deposit flag and deposit ID at 23 and 24.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 23)
		' sintRecVer is Int16 with precision 5, and it sits at index 24.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 24)
		' The entry date, user name and terminal name at indices 25 to 27 are all required.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 25)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 26)
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 27)
		' Index 28 is the last and must stay one below the field count of 29.
		Me.AddElementFieldMapping("VendorPaymentVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 28)
	End Sub

	''' <summary> Inits VendorReceiptVoucherEntity's mappings</summary>
	Private Sub InitVendorReceiptVoucherEntityMappings()
		' 31 fields, indices 0 to 30. The order differs from the payment voucher: DtmDate is index
		' 5 here but 3 there, and StrCashAccountId is 4 here but 13 there.
		Me.AddElementMapping("VendorReceiptVoucherEntity", "NewDB", "Default", "VendorReceiptVoucher", 31)
		' The receipt voucher key uses the same identity mapping as the other three entities here.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' The receipt voucher ID is required and capped at 40 characters.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrVendorReceiptVoucherId", "strVendorReceiptVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' IntPaymentTypeId is at index 2 in both voucher mappings and is a required Int32.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
		' The flag is required, but the cash account ID at index 4 is nullable. The mapping itself
		' ties no rule between them.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnDepositToCashAccount", "blnDepositToCashAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 3)
		' The cash account ID is nullable and limited to 25 characters, the same width as in the
		' payment voucher, where it sits at index 13.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
		' The vendor ID is at index 6 here, two above the payment voucher, because the deposit
		' flag and cash account take indices 3 and 4.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' Currency, exchange rate, amount rate and amount take indices 7 to 10, which are two
		' higher than their positions in the payment voucher.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 7)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
		' The amount is a required double. Like every amount field in this file, it has no fixed
		' scale.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
		' The bank and cheque block at indices 11 to 14 is all nullable and runs in a different
		' order from the payment voucher. It has no cheque ID column, yet it still ends at index
		' 14.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
		' The bank account ID is limited to 25 characters, while the bank ID above it allows 40.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
		' The cheque number allows 50 characters, as in the payment voucher.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
		' The cheque date is nullable, so a receipt without a cheque leaves it as Nothing.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
		' Remarks at index 15 line up with the payment voucher, and so do the columns at indices
		' 16 to 22 below.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 15)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 16)
		' The posted date is nullable while BlnPosted at index 16 is required, as in every mapping
		' here.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 17)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 18)
		' The reconciliation and allocation pairs at indices 19 to 22 occupy the same positions as
		' in the payment voucher.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 19)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 20)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 21)
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 22)
		' BlnDeposited is required, while StrBankDepositId at index 24 is nullable.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 23)
		' The bank deposit ID is nullable with a 40-character limit, so a receipt can be saved
		' before any deposit ID exists.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 24)
		' The void flag is at index 25, two higher than in the payment voucher because of the
		' deposit pair at 23 and 24.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 25)
		' As in the memo mappings, sintRecVer is Int16 and holds -32768 to 32767.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 26)
		' The entry date, user name and terminal name at indices 27 to 29 are required, as in all
		' four mappings.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 27)
		' The user name is limited to 50 characters and must be set before any save.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 28)
		' The terminal name has the same 50-character limit and required flag as the user name.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 29)
		' Index 30 is the last one and must stay one below the field count of 31 passed to
		' AddElementMapping.
		Me.AddElementFieldMapping("VendorReceiptVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 30)
	End Sub

End Class
End Namespace
