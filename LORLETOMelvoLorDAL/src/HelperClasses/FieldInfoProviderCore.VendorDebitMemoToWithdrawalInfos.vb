' Registers LLBLGen Pro field metadata for five entities and two typed views, with one
' AddElementFieldInfo call per field. Each call passes the element name, field name and .NET type,
' then four flags in the order primary key, foreign key, read-only and nullable, then the field
' index, maximum length, scale and precision. Within each method the index counts up from 0 with
' each call, so the call order and the index values line up.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

#Region "Class Member Declarations"
#End Region

#Region "InitClass"

		''' <summary>Inits the field infos for the elements.</summary>
		Private Sub InitVendorDebitMemoEntityInfos()
			' CntId is flagged read-only and not as the primary key. It is an Int32 with precision
			' 10, the digit count of Int32.MaxValue (2147483647), and length 0. The same flags and
			' sizes recur as field 0 of every entity in this file.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			' This 40-character string is the only field of the memo with True in the primary-key
			' slot, so CntId is not the registered key.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrVendorDebitMemoId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			' StrVendorId and StrDebitMemoPurposeId carry True in the foreign-key slot and False
			' in the nullable slot, so both are required keys.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrVendorId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrDebitMemoPurposeId", GetType(System.String), False, True, False, False, 4, 25, 0, 0)
			' The currency id holds at most 3 characters and is neither a key nor nullable. Every
			' entity here registers StrCurrencyId with that same length.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrCurrencyId", GetType(System.String), False, False, False, False, 5, 3, 0, 0)
			' The money fields are Double with scale 0 and precision 15, about the number of
			' significant decimal digits a Double keeps.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DecAmount", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			' StrRemarks, up to 255 characters, is registered as nullable, unlike the memo's other
			' strings above it.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrRemarks", GetType(System.String), False, False, False, True, 9, 255, 0, 0)
			' Boolean flags are registered with maximum length 2 and no precision. Every Bln field
			' of the entities in this file follows that pattern.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 10, 2, 0, 0)
			' Within this entity, DtmPostedDate is the only date typed as Nullable(Of DateTime),
			' which matches its True nullable flag. DtmDate and DtmDateEntered are plain DateTime
			' with nullable False.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 11, 0, 0, 0)
			' StrGeneralLedgerId is nullable but, unlike StrVendorId, is not flagged as a foreign
			' key.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 12, 40, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, 13, 2, 0, 0)
			' The reconciled and allocated amounts pair with the Bln flags before them and use the
			' same Double sizing as DecAmount.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, 14, 0, 0, 15)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 15, 2, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 16, 0, 0, 15)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 17, 2, 0, 0)
			' Each entity method here ends with SintRecVer, DtmDateEntered, StrUserName,
			' StrTerminalName and StrVer, in that order and with the same types and sizes.
			' SintRecVer is Int16 with precision 5, the digit count of Int16.MaxValue (32767).
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 18, 0, 0, 5)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 19, 0, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrUserName", GetType(System.String), False, False, False, False, 20, 50, 0, 0)
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 21, 50, 0, 0)
			' StrVer takes index 22, so the memo has 23 fields, and a field appended after it
			' would take index 23.
			Me.AddElementFieldInfo("VendorDebitMemoEntity", "StrVer", GetType(System.String), False, False, False, False, 22, 10, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the elements.</summary>
		Private Sub InitVendorPaymentVoucherEntityInfos()
			' The payment voucher opens like the memo: a read-only CntId at 0 and the string
			' voucher id as the primary key at 1.
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrVendorPaymentVoucherId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			' IntPaymentTypeId is a required Int32 foreign key. It is sized by precision 10 with
			' length 0 rather than by a character length.
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False, 2, 0, 0, 10)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 3, 0, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrVendorId", GetType(System.String), False, True, False, False, 4, 40, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrCurrencyId", GetType(System.String), False, False, False, False, 5, 3, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			' StrChequeId is both a foreign key and nullable, whereas the StrChequeNo field after
			' it is a plain nullable 50-character string.
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrChequeId", GetType(System.String), False, True, False, True, 9, 25, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True, 10, 50, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 11, 0, 0, 0)
			' StrBankAccountId, StrCashAccountId and StrBankId are each flagged as nullable
			' foreign keys, unlike StrVendorId, which is registered as a required one.
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True, 12, 25, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, 13, 25, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True, 14, 40, 0, 0)
			' From StrRemarks onward, the voucher's fields match the memo's, each six indexes
			' higher (15 here versus 9 in the memo, 28 versus 22 for StrVer).
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True, 15, 255, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 16, 2, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 17, 0, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 18, 40, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, 19, 2, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, 20, 0, 0, 15)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 21, 2, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 22, 0, 0, 15)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 23, 2, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 24, 0, 0, 5)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 25, 0, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False, 26, 50, 0, 0)
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 27, 50, 0, 0)
			' The last index is 28, so this entity has 29 fields.
			Me.AddElementFieldInfo("VendorPaymentVoucherEntity", "StrVer", GetType(System.String), False, False, False, False, 28, 10, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the elements.</summary>
		Private Sub InitVendorReceiptVoucherEntityInfos()
			' The receipt voucher keeps the same opening: a read-only CntId at 0 and its string id
			' as the primary key at 1.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrVendorReceiptVoucherId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			' IntPaymentTypeId sits at index 2 as a required Int32 foreign key, the same slot it
			' has in the payment voucher.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False, 2, 0, 0, 10)
			' BlnDepositToCashAccount and the nullable foreign key StrCashAccountId come next.
			' These two fields push DtmDate to index 5, two places later than in the payment
			' voucher.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False, 3, 2, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, 4, 25, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 5, 0, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrVendorId", GetType(System.String), False, True, False, False, 6, 40, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrCurrencyId", GetType(System.String), False, False, False, False, 7, 3, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False, 10, 0, 0, 15)
			' StrBankId and StrBankAccountId are nullable foreign keys here too, but their order
			' is swapped relative to the payment voucher, which gives them indexes 11 and 12.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True, 11, 40, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True, 12, 25, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True, 13, 50, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 14, 0, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True, 15, 255, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 16, 2, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 17, 0, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 18, 40, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, 19, 2, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, 20, 0, 0, 15)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 21, 2, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 22, 0, 0, 15)
			' BlnDeposited and StrBankDepositId appear only in this entity. StrBankDepositId is
			' nullable but, unlike the account ids here, is not flagged as a foreign key.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False, 23, 2, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrBankDepositId", GetType(System.String), False, False, False, True, 24, 40, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 25, 2, 0, 0)
			' The two deposit fields shift the shared trailing block to start at 26 here, instead
			' of at 24 as in the payment voucher.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 26, 0, 0, 5)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 27, 0, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False, 28, 50, 0, 0)
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 29, 50, 0, 0)
			' The last index is 30, so this entity has 31 fields.
			Me.AddElementFieldInfo("VendorReceiptVoucherEntity", "StrVer", GetType(System.String), False, False, False, False, 30, 10, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the elements.</summary>
		Private Sub InitWarehouseEntityInfos()
			' The warehouse opens with the same CntId and string primary key as the vouchers, but
			' it has none of their money, posting or void fields.
			Me.AddElementFieldInfo("WarehouseEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			Me.AddElementFieldInfo("WarehouseEntity", "StrWarehouseId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			' StrDescriptionEn is required, while StrDescriptionAr after it is nullable. Both
			' allow up to 255 characters.
			Me.AddElementFieldInfo("WarehouseEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False, 2, 255, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, 3, 255, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrAddress", GetType(System.String), False, False, False, True, 4, 255, 0, 0)
			' The contact fields are nullable strings. Telephone and facsimile take up to 25
			' characters, and email takes up to 50.
			Me.AddElementFieldInfo("WarehouseEntity", "StrTelephone", GetType(System.String), False, False, False, True, 5, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrFacsimile", GetType(System.String), False, False, False, True, 6, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrEmail", GetType(System.String), False, False, False, True, 7, 50, 0, 0)
			' BlnShowroom and BlnMainWarehouse use the same Boolean sizing as the other entities:
			' length 2 and no precision.
			Me.AddElementFieldInfo("WarehouseEntity", "BlnShowroom", GetType(System.Boolean), False, False, False, False, 8, 2, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "BlnMainWarehouse", GetType(System.Boolean), False, False, False, False, 9, 2, 0, 0)
			' The four account ids are each 25-character nullable foreign keys, the same size as
			' the account ids on the vouchers.
			Me.AddElementFieldInfo("WarehouseEntity", "StrSalesIncomeAccountId", GetType(System.String), False, True, False, True, 10, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrSalesReturnAccountId", GetType(System.String), False, True, False, True, 11, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrInventoryAssetsAccountId", GetType(System.String), False, True, False, True, 12, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrCostOfSalesAccountId", GetType(System.String), False, True, False, True, 13, 25, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrRemarks", GetType(System.String), False, False, False, True, 14, 255, 0, 0)
			' The trailing block runs from index 15 to StrVer at 19, so the warehouse has 20
			' fields.
			Me.AddElementFieldInfo("WarehouseEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 15, 0, 0, 5)
			Me.AddElementFieldInfo("WarehouseEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 16, 0, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrUserName", GetType(System.String), False, False, False, False, 17, 50, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 18, 50, 0, 0)
			Me.AddElementFieldInfo("WarehouseEntity", "StrVer", GetType(System.String), False, False, False, False, 19, 10, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the elements.</summary>
		Private Sub InitWithdrawalEntityInfos()
			' The withdrawal follows the voucher layout, but it has no StrVendorId.
			Me.AddElementFieldInfo("WithdrawalEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrWithdrawalId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			' IntWithdrawalTypeId takes index 2 as a required Int32 foreign key, the position
			' IntPaymentTypeId holds in the vouchers.
			Me.AddElementFieldInfo("WithdrawalEntity", "IntWithdrawalTypeId", GetType(System.Int32), False, True, False, False, 2, 0, 0, 10)
			Me.AddElementFieldInfo("WithdrawalEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 3, 0, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrCurrencyId", GetType(System.String), False, False, False, False, 4, 3, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 5, 0, 0, 15)
			Me.AddElementFieldInfo("WithdrawalEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)
			Me.AddElementFieldInfo("WithdrawalEntity", "DecAmount", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			' StrPayeeId is a nullable 25-character foreign key.
			Me.AddElementFieldInfo("WithdrawalEntity", "StrPayeeId", GetType(System.String), False, True, False, True, 8, 25, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrChequeId", GetType(System.String), False, True, False, True, 9, 25, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrChequeNo", GetType(System.String), False, False, False, True, 10, 50, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 11, 0, 0, 0)
			' StrBankAccountId and StrCashAccountId are foreign keys registered with nullable
			' False here. The payment voucher flags the same two fields as nullable.
			Me.AddElementFieldInfo("WithdrawalEntity", "StrBankAccountId", GetType(System.String), False, True, False, False, 12, 25, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrCashAccountId", GetType(System.String), False, True, False, False, 13, 25, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrRemarks", GetType(System.String), False, False, False, True, 14, 255, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 15, 2, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 16, 0, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 17, 40, 0, 0)
			' The reconciliation, allocation and void fields repeat the voucher pattern, each one
			' index lower than in the payment voucher (18 versus 19 for BlnReconciled).
			Me.AddElementFieldInfo("WithdrawalEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, 18, 2, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, 19, 0, 0, 15)
			Me.AddElementFieldInfo("WithdrawalEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 20, 2, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 21, 0, 0, 15)
			Me.AddElementFieldInfo("WithdrawalEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 22, 2, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 23, 0, 0, 5)
			Me.AddElementFieldInfo("WithdrawalEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 24, 0, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrUserName", GetType(System.String), False, False, False, False, 25, 50, 0, 0)
			Me.AddElementFieldInfo("WithdrawalEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 26, 50, 0, 0)
			' The last index is 27, so the withdrawal has 28 fields.
			Me.AddElementFieldInfo("WithdrawalEntity", "StrVer", GetType(System.String), False, False, False, False, 27, 10, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the typed views.</summary>
		Private Sub InitAuditTypedViewInfos()
			' Typed view fields differ from entity fields: every one passes True in the read-only
			' slot and False in the primary-key, foreign-key and nullable slots.
			Me.AddElementFieldInfo("AuditTypedView", "AutoId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			' AutoId and TrxNo are both Int32 with precision 10, and neither is marked as a key.
			Me.AddElementFieldInfo("AuditTypedView", "TrxNo", GetType(System.Int32), False, False, True, False, 1, 0, 0, 10)
			Me.AddElementFieldInfo("AuditTypedView", "UserId", GetType(System.String), False, False, True, False, 2, 100, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "UserName", GetType(System.String), False, False, True, False, 3, 100, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "SourceTrxId", GetType(System.String), False, False, True, False, 4, 50, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "TrxDate", GetType(System.DateTime), False, False, True, False, 5, 0, 0, 0)
			' ComputerName is registered with maximum length 536870911. ScreenNameA, ScreenNameE
			' and the four old and new value fields use the same value.
			Me.AddElementFieldInfo("AuditTypedView", "ComputerName", GetType(System.String), False, False, True, False, 6, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "ScreenId", GetType(System.String), False, False, True, False, 7, 255, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "ScreenNameA", GetType(System.String), False, False, True, False, 8, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "ScreenNameE", GetType(System.String), False, False, True, False, 9, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "SerialNo", GetType(System.String), False, False, True, False, 10, 10, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "FieldName", GetType(System.String), False, False, True, False, 11, 50, 0, 0)
			' TrxType is an Int32, and the text fields TrxTypeE and TrxTypeA beside it take 50
			' characters each.
			Me.AddElementFieldInfo("AuditTypedView", "TrxType", GetType(System.Int32), False, False, True, False, 12, 0, 0, 10)
			Me.AddElementFieldInfo("AuditTypedView", "TrxTypeE", GetType(System.String), False, False, True, False, 13, 50, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "TrxTypeA", GetType(System.String), False, False, True, False, 14, 50, 0, 0)
			' The old and new values are strings, each in an E and an A variant, all at the same
			' large maximum length as ComputerName.
			Me.AddElementFieldInfo("AuditTypedView", "OldValueE", GetType(System.String), False, False, True, False, 15, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "OldValueA", GetType(System.String), False, False, True, False, 16, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "NewValueE", GetType(System.String), False, False, True, False, 17, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditTypedView", "NewValueA", GetType(System.String), False, False, True, False, 18, 536870911, 0, 0)
		End Sub


		''' <summary>Inits the field infos for the typed views.</summary>
		Private Sub InitBankAccountRegisterTypedViewInfos()
			' This view starts at index 0 with a string and has no CntId. Its string fields are
			' sized 255, except the two transaction type texts, which are sized 100.
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrEntityType", GetType(System.String), False, False, True, False, 0, 255, 0, 0)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False, 1, 0, 0, 0)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrTrxNo", GetType(System.String), False, False, True, False, 2, 255, 0, 0)
			' DecTrxAmount uses the same Double precision 15 as the entity amounts.
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False, 3, 0, 0, 15)
			' BlnPosted and BlnVoid are registered here as Int32 with precision 10 rather than as
			' Boolean, so values read through these two fields are integers despite the Bln
			' prefix.
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "BlnPosted", GetType(System.Int32), False, False, True, False, 4, 0, 0, 10)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "BlnVoid", GetType(System.Int32), False, False, True, False, 5, 0, 0, 10)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrTrxAllocation", GetType(System.String), False, False, True, False, 6, 255, 0, 0)
			' StrBankAccountId here is read-only and 255 characters long, unlike the 25-character
			' foreign key of the same name on the entities.
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrBankAccountId", GetType(System.String), False, False, True, False, 7, 255, 0, 0)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False, 8, 100, 0, 0)
			Me.AddElementFieldInfo("BankAccountRegisterTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False, 9, 100, 0, 0)
		End Sub

#End Region

	End Class
End Namespace
