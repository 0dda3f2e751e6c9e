' Registers column metadata for thirteen entities with the LLBLGen Pro runtime's field-info
' provider: receipt vouchers, requests for proposal, service purchases, stock adjustments, stock
' transfers and stock waste (each with a detail entity), plus a register and a screen entity. Each
' Init method makes one AddElementFieldInfo call per field. Each call passes the entity name, the
' field name and the .NET type. It then passes flags for primary key, foreign key, read-only and
' nullable, followed by field index, maximum length, scale and precision. The methods keep no
' state of their own. Everything builds up in the inherited provider, grouped by the entity-name
' string, so a misspelt name registers the field under a separate entity.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses

	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase
			
		''' <summary>
		''' Receipt voucher header has 26 fields, indexed 0 through 25 in call order.
		''' StrReceiptVoucherId is its single primary key, so a voucher is identified by its
		''' 40-character string id, not by the counter. StrCurrencyId, StrBankId and StrAccountId
		''' are its foreign keys. Only StrChequeNo, DtmChequeDate, StrBankId, StrRemarks,
		''' DtmPostedDate and StrGeneralLedgerId accept nulls.
		''' </summary>
		Private Sub InitReceiptVoucherEntityInfos()
			' The flags (False, False, True, False) mark CntId as not a key, not a foreign key,
			' read-only and not nullable. Max length is 0 because the type is not a string, and
			' precision 10 is the digit count of an Int32.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			' The flags (True, False, False, False) make this the header's primary key; length 40
			' must agree with StrReceiptVoucherId in the detail entity, which points back here.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrReceiptVoucherId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "IntReceiptType", GetType(System.Int32), False, False, False, False,  2, 0, 0, 10)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  4, 0, 0, 0)
			' A foreign key of length 3 and not nullable, so every voucher must name a currency.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  5, 3, 0, 0)
			' Monetary and rate fields in this file are Double with precision 15 and scale 0; the
			' same pattern repeats for DecAmountRate, DecAmount and DecAmountReconciled.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  9, 50, 0, 0)
			' A nullable column is registered with the Nullable(Of DateTime) type together with
			' isNullable True, so an absent cheque date maps to Nothing. Required dates such as
			' DtmDate use plain DateTime with False.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  10, 0, 0, 0)
			' Both foreign key and nullable, so a voucher may be stored without a bank while
			' StrAccountId below stays required.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True,  11, 40, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrAccountId", GetType(System.String), False, True, False, False,  12, 25, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True,  13, 255, 0, 0)
			' A required Int32 on the header; the detail key below pairs the header id with
			' IntLineNo.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  14, 0, 0, 10)
			' Boolean fields in this file are registered with max length 2 and precision 0;
			' BlnReconciled and BlnVoid follow the same shape.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  15, 2, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  16, 0, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  17, 40, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  18, 2, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  19, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  20, 2, 0, 0)
			' SintRecVer is a required Int16, so its precision is 5 digits, against 10 for the
			' Int32 fields.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  21, 0, 0, 5)
			' The trailing audit group (DtmDateEntered, StrUserName and StrTerminalName at 50
			' characters, StrVer at 10) closes each of the six header entities in this file with
			' identical types and lengths, all required.
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  22, 0, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False,  23, 50, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  24, 50, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherEntity", "StrVer", GetType(System.String), False, False, False, False,  25, 10, 0, 0)
		End Sub
		''' <summary>
		''' Receipt voucher detail has a composite primary key of StrReceiptVoucherId plus
		''' IntLineNo, so a line number may repeat across vouchers but not within one. CntId is
		''' read-only here as well, and StrDetail is a required 255-character string.
		''' </summary>
		Private Sub InitReceiptVoucherDetailEntityInfos()
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			' The flags (True, True) make the header id both part of this entity's key and a
			' foreign key, with length 40 matching the header.
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "StrReceiptVoucherId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			' IntSort is separate from the key, so display order can change without touching
			' IntLineNo.
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			' The account is a required foreign key of length 25, shorter than the 40-character
			' document ids.
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "StrAccountId", GetType(System.String), False, True, False, False,  4, 25, 0, 0)
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			MyBase.AddElementFieldInfo("ReceiptVoucherDetailEntity", "StrDetail", GetType(System.String), False, False, False, False,  7, 255, 0, 0)
		End Sub
		''' <summary>
		''' The register entity has only two fields and no counter. Name, at 50 characters, is the
		''' primary key, and Company is the only nullable field.
		''' </summary>
		Private Sub InitRegisterEntityInfos()
			MyBase.AddElementFieldInfo("RegisterEntity", "Name", GetType(System.String), True, False, False, False,  0, 50, 0, 0)
			MyBase.AddElementFieldInfo("RegisterEntity", "Company", GetType(System.String), False, False, False, True,  1, 50, 0, 0)
		End Sub
		''' <summary>
		''' The request-for-proposal header has 14 fields, indexed 0 through 13. StrRfpid is the
		''' primary key and StrVendorId its only foreign key. The approval details DtmApprovalDate
		''' and StrApprovedBy are nullable, while BlnApproved is required.
		''' </summary>
		Private Sub InitRequestForProposalEntityInfos()
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrRfpid", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrVendorId", GetType(System.String), False, True, False, False,  3, 40, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrRemarks", GetType(System.String), False, False, False, True,  4, 255, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  5, 0, 0, 10)
			' Registered like the other Boolean fields, with length 2 and not nullable, so the
			' flag always has a value even when the approval date and approver below are empty.
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "BlnApproved", GetType(System.Boolean), False, False, False, False,  6, 2, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "DtmApprovalDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  7, 0, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrApprovedBy", GetType(System.String), False, False, False, True,  8, 50, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  9, 0, 0, 5)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  10, 0, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrUserName", GetType(System.String), False, False, False, False,  11, 50, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  12, 50, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalEntity", "StrVer", GetType(System.String), False, False, False, False,  13, 10, 0, 0)
		End Sub
		''' <summary>
		''' Request-for-proposal detail is keyed by StrRfpid plus IntLineNo, with the header id also
		''' a foreign key. StrProductId is a required 25-character foreign key. StrSerial (5) and
		''' StrUnitAbbreviation (3) may be null, and DecQty is a required Double.
		''' </summary>
		Private Sub InitRequestForProposalDetailEntityInfos()
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "StrRfpid", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			' A nullable string capped at 5 characters.
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "StrSerial", GetType(System.String), False, False, False, True,  4, 5, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "StrProductId", GetType(System.String), False, True, False, False,  5, 25, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True,  6, 3, 0, 0)
			MyBase.AddElementFieldInfo("RequestForProposalDetailEntity", "DecQty", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
		End Sub
		''' <summary>
		''' In the screen entity the primary key StrScreenId sits at index 3, after CntId, IntSort
		''' and StrMenu. The index therefore follows the order of declaration, not whether a field
		''' belongs to the key. It has no foreign keys. StrNameEn and StrNameAr are nullable
		''' 250-character strings, and BlnSecurityPermission is a required Boolean.
		''' </summary>
		Private Sub InitScreenEntityInfos()
			MyBase.AddElementFieldInfo("ScreenEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("ScreenEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
			MyBase.AddElementFieldInfo("ScreenEntity", "StrMenu", GetType(System.String), False, False, False, True,  2, 50, 0, 0)
			MyBase.AddElementFieldInfo("ScreenEntity", "StrScreenId", GetType(System.String), True, False, False, False,  3, 40, 0, 0)
			MyBase.AddElementFieldInfo("ScreenEntity", "StrNameEn", GetType(System.String), False, False, False, True,  4, 250, 0, 0)
			MyBase.AddElementFieldInfo("ScreenEntity", "StrNameAr", GetType(System.String), False, False, False, True,  5, 250, 0, 0)
			MyBase.AddElementFieldInfo("ScreenEntity", "BlnSecurityPermission", GetType(System.Boolean), False, False, False, False,  6, 2, 0, 0)
		End Sub
		''' <summary>
		''' The service purchase header has 25 fields, indexed 0 through 24. StrServicePurchaseId is
		''' the key, and StrVendorId and StrCurrencyId are foreign keys. The nullable fields are
		''' StrOriginalDocument, StrOriginalDocumentType, StrRemarks, StrVendorPurchaseNumber,
		''' DtmPostedDate, StrGeneralLedgerId and DtmExpectedPaymentDate. All Double amounts are
		''' required.
		''' </summary>
		Private Sub InitServicePurchaseEntityInfos()
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrServicePurchaseId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrVendorId", GetType(System.String), False, True, False, False,  3, 40, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True,  4, 40, 0, 0)
			' StrOriginalDocumentType allows 150 characters, far more than the 40 of
			' StrOriginalDocument above it; both are nullable.
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True,  5, 150, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  6, 3, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DecExpenses", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrRemarks", GetType(System.String), False, False, False, True,  9, 255, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrVendorPurchaseNumber", GetType(System.String), False, False, False, True,  10, 40, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False,  11, 0, 0, 15)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DecTransactionAmount", GetType(System.Double), False, False, False, False,  12, 0, 0, 15)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  13, 2, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  14, 0, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  15, 40, 0, 0)
			' Another nullable date, using the same Nullable(Of DateTime) and isNullable True
			' pairing as the posted date.
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  16, 0, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  17, 2, 0, 0)
			' A required Double like the other amounts, registered next to its Boolean companion
			' BlnAllocated.
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  18, 0, 0, 15)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  20, 0, 0, 5)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  21, 0, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrUserName", GetType(System.String), False, False, False, False,  22, 50, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  23, 50, 0, 0)
			MyBase.AddElementFieldInfo("ServicePurchaseEntity", "StrVer", GetType(System.String), False, False, False, False,  24, 10, 0, 0)
		End Sub
		''' <summary>
		''' The stock adjustment header has 15 fields, indexed 0 through 14. StrStockAdjustmentId is
		''' the key and StrWarehouseId the only foreign key. Its posting and audit fields mirror the
		''' receipt voucher header, but it has no currency, amount or reconciliation fields.
		''' </summary>
		Private Sub InitStockAdjustmentEntityInfos()
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrStockAdjustmentId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			' The warehouse is a required foreign key of length 40, the same length used by the
			' warehouse ids in the transfer and waste headers.
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrWarehouseId", GetType(System.String), False, True, False, False,  3, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrRemarks", GetType(System.String), False, False, False, True,  4, 255, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  5, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  6, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  7, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  8, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  9, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  10, 0, 0, 5)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  11, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrUserName", GetType(System.String), False, False, False, False,  12, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  13, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentEntity", "StrVer", GetType(System.String), False, False, False, False,  14, 10, 0, 0)
		End Sub
		''' <summary>
		''' Stock adjustment detail is keyed by StrStockAdjustmentId plus IntLineNo. It carries two
		''' required quantities, DecBookQty and DecActualQty, and a required DecCostPrice. All three
		''' are Double with precision 15.
		''' </summary>
		Private Sub InitStockAdjustmentDetailEntityInfos()
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "StrStockAdjustmentId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "StrProductId", GetType(System.String), False, True, False, False,  4, 25, 0, 0)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True,  5, 3, 0, 0)
			' DecBookQty and DecActualQty sit side by side at indices 6 and 7, both non-nullable,
			' so a line always stores both figures.
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "DecBookQty", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "DecActualQty", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			MyBase.AddElementFieldInfo("StockAdjustmentDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
		End Sub
		''' <summary>
		''' The stock transfer header has 18 fields, indexed 0 through 17. StrStockTransferId is the
		''' key. StrWarehouseFromId and StrWarehouseToId are both required 40-character foreign
		''' keys. The original-document pair comes before DtmDate here, so indices 2 and 3 belong to
		''' those strings rather than to the date.
		''' </summary>
		Private Sub InitStockTransferEntityInfos()
			MyBase.AddElementFieldInfo("StockTransferEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrStockTransferId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True,  2, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True,  3, 150, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  4, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrWarehouseFromId", GetType(System.String), False, True, False, False,  5, 40, 0, 0)
			' The second warehouse foreign key has the same shape as the first, so both ends of a
			' transfer are required.
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrWarehouseToId", GetType(System.String), False, True, False, False,  6, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrRemarks", GetType(System.String), False, False, False, True,  7, 255, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  8, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockTransferEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  9, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  10, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  11, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  12, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  13, 0, 0, 5)
			MyBase.AddElementFieldInfo("StockTransferEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  14, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrUserName", GetType(System.String), False, False, False, False,  15, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  16, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferEntity", "StrVer", GetType(System.String), False, False, False, False,  17, 10, 0, 0)
		End Sub
		''' <summary>
		''' Stock transfer detail is keyed by StrStockTransferId plus IntLineNo. Its other fields
		''' are IntSort, a required 25-character StrProductId foreign key, a nullable 3-character
		''' unit abbreviation, and required DecQty and DecCostPrice.
		''' </summary>
		Private Sub InitStockTransferDetailEntityInfos()
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "StrStockTransferId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "StrProductId", GetType(System.String), False, True, False, False,  4, 25, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True,  5, 3, 0, 0)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "DecQty", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			MyBase.AddElementFieldInfo("StockTransferDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
		End Sub
		''' <summary>
		''' The stock waste header has 16 fields, indexed 0 through 15. StrStockWasteId is the key
		''' and StrWarehouseFromId its only foreign key. Unlike the other headers with detail
		''' entities in this file, it registers no IntMaxLineNoDetail field.
		''' </summary>
		Private Sub InitStockWasteEntityInfos()
			' The flags here are all False, so CntId is registered as writable, non-key and
			' required, unlike the read-only counters in the other entities of this file.
			MyBase.AddElementFieldInfo("StockWasteEntity", "CntId", GetType(System.Int32), False, False, False, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrStockWasteId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True,  2, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True,  3, 150, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  4, 0, 0, 0)
			' Only a source warehouse is registered, as a required foreign key; there is no
			' destination field, unlike in the transfer header.
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrWarehouseFromId", GetType(System.String), False, True, False, False,  5, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrRemarks", GetType(System.String), False, False, False, True,  6, 255, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  7, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  8, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  9, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  10, 2, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  11, 0, 0, 5)
			MyBase.AddElementFieldInfo("StockWasteEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  12, 0, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrUserName", GetType(System.String), False, False, False, False,  13, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  14, 50, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteEntity", "StrVer", GetType(System.String), False, False, False, False,  15, 10, 0, 0)
		End Sub
		''' <summary>
		''' Stock waste detail is keyed by StrStockWasteId plus IntLineNo, with the header id also a
		''' foreign key of length 40. Its product, unit, quantity and cost fields match the transfer
		''' detail field for field, indices 4 through 7.
		''' </summary>
		Private Sub InitStockWasteDetailEntityInfos()
			' As in the stock waste header, CntId is registered with all flags False, so it is not
			' marked read-only.
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "CntId", GetType(System.Int32), False, False, False, False,  0, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "StrStockWasteId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "StrProductId", GetType(System.String), False, True, False, False,  4, 25, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True,  5, 3, 0, 0)
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "DecQty", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			' The last field of the last entity sits at index 7, so this detail entity registers
			' eight fields in total.
			MyBase.AddElementFieldInfo("StockWasteDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
		End Sub

	End Class

End Namespace
