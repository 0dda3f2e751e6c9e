' Registers column metadata for eight customer-document entities in the field-info store that
' FieldInfoProviderCore inherits from FieldInfoProviderBase. Each private Init method makes one
' AddElementFieldInfo call per field of one entity. Each call passes the entity name, the field
' name and its .NET type, then four flags (primary key, foreign key, read-only, nullable), the
' field's slot taken from that entity's FieldIndex enum and cast to Integer, and finally max
' length, scale and precision. The methods share no state of their own, only the base class store,
' which keys entries by the entity-name and field-name strings. Because the methods are private,
' only code inside FieldInfoProviderCore can run them.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses

	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

#Region "MetaDataSelect"
		
		''' <summary>Inits the CustomerDebitMemoEntityInfos</summary>
		private sub InitCustomerDebitMemoEntityInfos()
			' The entity-name string must match the name the entity registers under, since field
			' info is keyed by that text. CntId follows the same pattern in all eight methods:
			' read-only True, not the key, Int32 with precision 10 (ten digits covers Int32's
			' maximum of 2147483647). The read-only flag means the entity does not accept writes
			' to it; the row's key is the string id on the next line.
			AddElementFieldInfo("CustomerDebitMemoEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerDebitMemoFieldIndex.CntId), 0, 0, 10)
			' Only the primary-key flag is set, so this 40-character business id alone identifies
			' a debit memo. Changing the key flag here without the matching FieldIndex and entity
			' definitions would leave the metadata out of step with the entity it describes.
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrCustomerDebitMemoId", GetType(System.String), True, False, False, False, CInt(CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId), 40, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DtmDate), 0, 0, 0)
			' StrCustomerId sets only the foreign-key flag. It is required, not nullable, so every
			' debit memo must point at a customer. Its length of 40 matches the customer id length
			' used in every other entity in this file.
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerDebitMemoFieldIndex.StrCustomerId), 40, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrDebitMemoPurposeId", GetType(System.String), False, True, False, False, CInt(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId), 25, 0, 0)
			' The currency id is a required 3-character foreign key. The same length and flags
			' appear in the payment and receipt vouchers, so a change here usually belongs in all
			' three.
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, CInt(CustomerDebitMemoFieldIndex.StrCurrencyId), 3, 0, 0)
			' Every Double field in this file passes max length 0, scale 0 and precision 15.
			' Length does not apply to numbers, and 15 is the number of decimal digits a Double
			' keeps reliably.
			AddElementFieldInfo("CustomerDebitMemoEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DecExchangeRate), 0, 0, 15)
			AddElementFieldInfo("CustomerDebitMemoEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DecAmountRate), 0, 0, 15)
			AddElementFieldInfo("CustomerDebitMemoEntity", "DecAmount", GetType(System.Double), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DecAmount), 0, 0, 15)
			' Remarks is nullable but stays a plain String because a String can already hold
			' Nothing. Value-type fields need Nullable(Of ...) to carry a null, as DtmPostedDate
			' below shows.
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerDebitMemoFieldIndex.StrRemarks), 255, 0, 0)
			' Every Boolean field in this file passes max length 2 with scale and precision 0.
			' Keep that triple if you add another flag field.
			AddElementFieldInfo("CustomerDebitMemoEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.BlnPosted), 2, 0, 0)
			' The type is Nullable(Of DateTime) and the nullable flag is True, so the two must
			' change together. A null here is allowed while the memo is unposted, whereas DtmDate
			' above is a plain DateTime and must always have a value.
			AddElementFieldInfo("CustomerDebitMemoEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerDebitMemoFieldIndex.DtmPostedDate), 0, 0, 0)
			' The general-ledger id is nullable and carries no foreign-key flag. This metadata
			' therefore records no relation for it, only a 40-character optional string.
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, CInt(CustomerDebitMemoFieldIndex.StrGeneralLedgerId), 40, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.BlnReconciled), 2, 0, 0)
			' The reconciled and allocated figures come in flag-plus-amount pairs (BlnReconciled
			' with DecAmountReconciled, BlnAllocated with DecAmountAllocated). All four are
			' non-nullable, so each needs a value on every row.
			AddElementFieldInfo("CustomerDebitMemoEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DecAmountReconciled), 0, 0, 15)
			AddElementFieldInfo("CustomerDebitMemoEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DecAmountAllocated), 0, 0, 15)
			AddElementFieldInfo("CustomerDebitMemoEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.BlnVoid), 2, 0, 0)
			' SintRecVer is an Int16 with precision 5, because Int16's largest value, 32767, has
			' five digits. Every header entity in this file includes it.
			AddElementFieldInfo("CustomerDebitMemoEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.SintRecVer), 0, 0, 5)
			' This field and the three below (entered date, user name 50, terminal name 50, StrVer
			' 10) close every header method in this file. None are nullable, and the two detail
			' entities carry none of them.
			AddElementFieldInfo("CustomerDebitMemoEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerDebitMemoEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerDebitMemoFieldIndex.StrVer), 10, 0, 0)
		end sub

		''' <summary>Inits the CustomerDeliveryNoteEntityInfos</summary>
		private sub InitCustomerDeliveryNoteEntityInfos()
			' The delivery-note header follows the same id-key pattern as the debit memo, but has
			' no currency, posting or ledger fields. Its status is carried by BlnVoid and
			' BlnProcessed instead.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerDeliveryNoteFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrCustomerDeliveryNoteId", GetType(System.String), True, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrCustomerDeliveryNoteId), 40, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.DtmDate), 0, 0, 0)
			' The reference is an optional 100-character string; a null is allowed.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrReference", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteFieldIndex.StrReference), 100, 0, 0)
			' Customer and warehouse ids are the only foreign keys on this header, and both are
			' required.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrCustomerId), 40, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrDeliverTo", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteFieldIndex.StrDeliverTo), 150, 0, 0)
			' The original document id (40) and its type (150) are both nullable and neither sets
			' the foreign-key flag. They are stored as free text, with no relation recorded in
			' this metadata.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteFieldIndex.StrOriginalDocument), 40, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteFieldIndex.StrOriginalDocumentType), 150, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrWarehouseId), 40, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteFieldIndex.StrRemarks), 255, 0, 0)
			' The transaction discount is a required Double. A header with no discount therefore
			' still needs a value such as 0, not a null.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.DecTransactionDiscount), 0, 0, 15)
			' IntMaxLineNoDetail is a required Int32 with precision 10, the same numeric shape as
			' IntLineNo in the detail entity registered next.
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.IntMaxLineNoDetail), 0, 0, 10)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.BlnVoid), 2, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "BlnProcessed", GetType(System.Boolean), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.BlnProcessed), 2, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerDeliveryNoteFieldIndex.StrVer), 10, 0, 0)
		end sub

		''' <summary>Inits the CustomerDeliveryNoteDetailEntityInfos</summary>
		private sub InitCustomerDeliveryNoteDetailEntityInfos()
			' The delivery-note detail has no audit fields and a composite key, registered in the
			' next two calls. CntId again is read-only and outside the key.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerDeliveryNoteDetailFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "StrCustomerDeliveryNoteId", GetType(System.String), True, True, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.StrCustomerDeliveryNoteId), 40, 0, 0)
			' IntLineNo is the second key part. It carries only the primary-key flag, so it is
			' numbered within a note and not looked up elsewhere.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.IntLineNo), 0, 0, 10)
			' IntSort is neither key nor foreign key, so reordering lines changes IntSort without
			' touching the composite key in the two fields above.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.IntSort), 0, 0, 10)
			' Product id is a required 25-character foreign key. That length differs from the 40
			' used for customer and warehouse ids, so it must not be copied from those when
			' editing.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.StrProductId), 25, 0, 0)
			' The unit abbreviation is optional and at most 3 characters, with no foreign-key
			' flag.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, CInt(CustomerDeliveryNoteDetailFieldIndex.StrUnitAbbreviation), 3, 0, 0)
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.DecQty), 0, 0, 15)
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.DecSalesPrice), 0, 0, 15)
			' Only this detail entity records a cost price; the quotation detail below registers
			' quantity, sales price and discount but no DecCostPrice.
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.DecCostPrice), 0, 0, 15)
			AddElementFieldInfo("CustomerDeliveryNoteDetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False, CInt(CustomerDeliveryNoteDetailFieldIndex.DecDiscount), 0, 0, 15)
		end sub

		''' <summary>Inits the CustomerPaymentVoucherEntityInfos</summary>
		private sub InitCustomerPaymentVoucherEntityInfos()
			' The payment voucher repeats the debit memo's posting, reconciliation, allocation and
			' audit fields, and adds a payment type plus optional cheque and account links.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerPaymentVoucherFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrCustomerPaymentVoucherId", GetType(System.String), True, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrCustomerPaymentVoucherId), 40, 0, 0)
			' IntPaymentTypeId is the one Int32 foreign key in this entity. It is required and
			' uses precision 10 like the other Int32 fields; the other foreign keys here are
			' strings.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False, CInt(CustomerPaymentVoucherFieldIndex.IntPaymentTypeId), 0, 0, 10)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DtmDate), 0, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrCustomerId), 40, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrCurrencyId), 3, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DecExchangeRate), 0, 0, 15)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DecAmountRate), 0, 0, 15)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DecAmount), 0, 0, 15)
			' StrChequeId sets both the foreign-key and nullable flags, so the relation is
			' optional. A null leaves the voucher with no cheque record, while the cheque number
			' and date below can still be filled as plain values.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrChequeId", GetType(System.String), False, True, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrChequeId), 25, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrChequeNo), 50, 0, 0)
			' The cheque date is Nullable(Of DateTime) with the nullable flag set, matching the
			' optional cheque fields around it.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerPaymentVoucherFieldIndex.DtmChequeDate), 0, 0, 0)
			' The bank and cash account ids are both optional 25-character foreign keys. This
			' metadata does not require either one or forbid both.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrBankAccountId), 25, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrCashAccountId), 25, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrRemarks), 255, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.BlnPosted), 2, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerPaymentVoucherFieldIndex.DtmPostedDate), 0, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, CInt(CustomerPaymentVoucherFieldIndex.StrGeneralLedgerId), 40, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.BlnReconciled), 2, 0, 0)
			' The reconciled amount is a required Double alongside BlnReconciled. A row that is
			' not reconciled still needs a numeric value here.
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DecAmountReconciled), 0, 0, 15)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DecAmountAllocated), 0, 0, 15)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.BlnVoid), 2, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerPaymentVoucherEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerPaymentVoucherFieldIndex.StrVer), 10, 0, 0)
		end sub

		''' <summary>Inits the CustomerQuotationEntityInfos</summary>
		private sub InitCustomerQuotationEntityInfos()
			' The quotation header adds printed, credit-invoice and delivery fields and an
			' optional sales employee. It has posting fields but no ledger, reconciliation or
			' allocation fields.
			AddElementFieldInfo("CustomerQuotationEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerQuotationFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerQuotationEntity", "StrCustomerQuotationId", GetType(System.String), True, False, False, False, CInt(CustomerQuotationFieldIndex.StrCustomerQuotationId), 40, 0, 0)
			' BlnCreditInvoice is a required Boolean with the same length-2 triple as the other
			' flags.
			AddElementFieldInfo("CustomerQuotationEntity", "BlnCreditInvoice", GetType(System.Boolean), False, False, False, False, CInt(CustomerQuotationFieldIndex.BlnCreditInvoice), 2, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerQuotationFieldIndex.DtmDate), 0, 0, 0)
			' Delivery and reference are both optional 100-character strings.
			AddElementFieldInfo("CustomerQuotationEntity", "StrDelivery", GetType(System.String), False, False, False, True, CInt(CustomerQuotationFieldIndex.StrDelivery), 100, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrReference", GetType(System.String), False, False, False, True, CInt(CustomerQuotationFieldIndex.StrReference), 100, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerQuotationFieldIndex.StrCustomerId), 40, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, CInt(CustomerQuotationFieldIndex.StrOriginalDocument), 40, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, CInt(CustomerQuotationFieldIndex.StrOriginalDocumentType), 150, 0, 0)
			' The warehouse is a required foreign key here, as it is on the delivery note and the
			' return.
			AddElementFieldInfo("CustomerQuotationEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, CInt(CustomerQuotationFieldIndex.StrWarehouseId), 40, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "BlnPrinted", GetType(System.Boolean), False, False, False, False, CInt(CustomerQuotationFieldIndex.BlnPrinted), 2, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerQuotationFieldIndex.StrRemarks), 255, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, CInt(CustomerQuotationFieldIndex.DecTransactionDiscount), 0, 0, 15)
			' This header's IntMaxLineNoDetail pairs in shape with IntLineNo in the quotation
			' detail registered next.
			AddElementFieldInfo("CustomerQuotationEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False, CInt(CustomerQuotationFieldIndex.IntMaxLineNoDetail), 0, 0, 10)
			AddElementFieldInfo("CustomerQuotationEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(CustomerQuotationFieldIndex.BlnPosted), 2, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerQuotationFieldIndex.DtmPostedDate), 0, 0, 0)
			' StrSalesEmployeeId is an optional foreign key (both flags True, length 40) and
			' appears only on the quotation in this file.
			AddElementFieldInfo("CustomerQuotationEntity", "StrSalesEmployeeId", GetType(System.String), False, True, False, True, CInt(CustomerQuotationFieldIndex.StrSalesEmployeeId), 40, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerQuotationFieldIndex.BlnVoid), 2, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerQuotationFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("CustomerQuotationEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerQuotationFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerQuotationFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerQuotationFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerQuotationEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerQuotationFieldIndex.StrVer), 10, 0, 0)
		end sub

		''' <summary>Inits the CustomerQuotationDetailEntityInfos</summary>
		private sub InitCustomerQuotationDetailEntityInfos()
			' The quotation detail repeats the delivery-note detail's composite key of parent id
			' plus IntLineNo. It registers nine fields, with no cost price and no audit fields.
			AddElementFieldInfo("CustomerQuotationDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerQuotationDetailFieldIndex.CntId), 0, 0, 10)
			' As in the delivery-note detail, the parent id is both key part and foreign key.
			' Renaming or resizing it must stay in step with StrCustomerQuotationId on the header,
			' which is 40 characters there too.
			AddElementFieldInfo("CustomerQuotationDetailEntity", "StrCustomerQuotationId", GetType(System.String), True, True, False, False, CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId), 40, 0, 0)
			AddElementFieldInfo("CustomerQuotationDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, CInt(CustomerQuotationDetailFieldIndex.IntLineNo), 0, 0, 10)
			' IntSort is ordinary data outside the key, so it can change without altering which
			' row it is.
			AddElementFieldInfo("CustomerQuotationDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, CInt(CustomerQuotationDetailFieldIndex.IntSort), 0, 0, 10)
			AddElementFieldInfo("CustomerQuotationDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, CInt(CustomerQuotationDetailFieldIndex.StrProductId), 25, 0, 0)
			' The unit abbreviation is optional, up to 3 characters, and not a foreign key.
			AddElementFieldInfo("CustomerQuotationDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, CInt(CustomerQuotationDetailFieldIndex.StrUnitAbbreviation), 3, 0, 0)
			AddElementFieldInfo("CustomerQuotationDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, CInt(CustomerQuotationDetailFieldIndex.DecQty), 0, 0, 15)
			AddElementFieldInfo("CustomerQuotationDetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False, CInt(CustomerQuotationDetailFieldIndex.DecSalesPrice), 0, 0, 15)
			AddElementFieldInfo("CustomerQuotationDetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False, CInt(CustomerQuotationDetailFieldIndex.DecDiscount), 0, 0, 15)
		end sub

		''' <summary>Inits the CustomerReceiptVoucherEntityInfos</summary>
		private sub InitCustomerReceiptVoucherEntityInfos()
			' The receipt voucher carries the most fields here. It adds a cash-deposit flag, a
			' bank link and deposit tracking to the payment-voucher layout, but has no cheque-id
			' foreign key.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerReceiptVoucherFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrCustomerReceiptVoucherId", GetType(System.String), True, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrCustomerReceiptVoucherId), 40, 0, 0)
			' The payment type is a required Int32 foreign key, the same as on the payment
			' voucher.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False, CInt(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId), 0, 0, 10)
			' BlnDepositToCashAccount is required, while the cash account id after it is an
			' optional foreign key. This metadata does not tie the flag to whether that id is
			' filled.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnDepositToCashAccount), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrCashAccountId), 25, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DtmDate), 0, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrCustomerId), 40, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrCurrencyId), 3, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DecExchangeRate), 0, 0, 15)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DecAmountRate), 0, 0, 15)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DecAmount), 0, 0, 15)
			' The cheque number and date are optional plain values; unlike the payment voucher, no
			' cheque-id relation is registered.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrChequeNo), 50, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.DtmChequeDate), 0, 0, 0)
			' StrBankId is an optional 40-character foreign key, while StrBankAccountId on the
			' next line is an optional 25-character one. The two lengths differ, so they are not
			' interchangeable.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrBankId), 40, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrBankAccountId), 25, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrRemarks), 255, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnPosted), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.DtmPostedDate), 0, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrGeneralLedgerId), 40, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnReconciled), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DecAmountReconciled), 0, 0, 15)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DecAmountAllocated), 0, 0, 15)
			' The deposit pair does not follow the flag-plus-Double pattern of the reconciled and
			' allocated fields. BlnDeposited is a required Boolean, and StrBankDepositId is an
			' optional 40-character string with no foreign-key flag.
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnDeposited), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrBankDepositId", GetType(System.String), False, False, False, True, CInt(CustomerReceiptVoucherFieldIndex.StrBankDepositId), 40, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.BlnVoid), 2, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerReceiptVoucherEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerReceiptVoucherFieldIndex.StrVer), 10, 0, 0)
		end sub

		''' <summary>Inits the CustomerReturnEntityInfos</summary>
		private sub InitCustomerReturnEntityInfos()
			' The customer return header has the posting and ledger fields and an allocation pair.
			' Unlike the debit memo and vouchers, it registers no reconciliation fields and no
			' currency.
			AddElementFieldInfo("CustomerReturnEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(CustomerReturnFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("CustomerReturnEntity", "StrCustomerReturnId", GetType(System.String), True, False, False, False, CInt(CustomerReturnFieldIndex.StrCustomerReturnId), 40, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(CustomerReturnFieldIndex.DtmDate), 0, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrCustomerId", GetType(System.String), False, True, False, False, CInt(CustomerReturnFieldIndex.StrCustomerId), 40, 0, 0)
			' The original document id and type are optional free text, 40 and 150 characters,
			' with no relation flag, as on the delivery note and quotation.
			AddElementFieldInfo("CustomerReturnEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, CInt(CustomerReturnFieldIndex.StrOriginalDocument), 40, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, CInt(CustomerReturnFieldIndex.StrOriginalDocumentType), 150, 0, 0)
			' BlnCredit is a required Boolean, and BlnPrinted below uses the same flag triple.
			AddElementFieldInfo("CustomerReturnEntity", "BlnCredit", GetType(System.Boolean), False, False, False, False, CInt(CustomerReturnFieldIndex.BlnCredit), 2, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "BlnPrinted", GetType(System.Boolean), False, False, False, False, CInt(CustomerReturnFieldIndex.BlnPrinted), 2, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(CustomerReturnFieldIndex.StrRemarks), 255, 0, 0)
			' The warehouse is a required foreign key, registered after the remarks. The slot
			' comes from the FieldIndex argument, not from the order of these calls.
			AddElementFieldInfo("CustomerReturnEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, CInt(CustomerReturnFieldIndex.StrWarehouseId), 40, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, CInt(CustomerReturnFieldIndex.DecTransactionDiscount), 0, 0, 15)
			AddElementFieldInfo("CustomerReturnEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False, CInt(CustomerReturnFieldIndex.IntMaxLineNoDetail), 0, 0, 10)
			AddElementFieldInfo("CustomerReturnEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(CustomerReturnFieldIndex.BlnPosted), 2, 0, 0)
			' The posted date is nullable while BlnPosted is required, so an unposted return can
			' hold false with no date.
			AddElementFieldInfo("CustomerReturnEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(CustomerReturnFieldIndex.DtmPostedDate), 0, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, CInt(CustomerReturnFieldIndex.StrGeneralLedgerId), 40, 0, 0)
			' Allocation is tracked as a required flag plus a required Double amount, with no
			' reconciled counterpart on this entity.
			AddElementFieldInfo("CustomerReturnEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(CustomerReturnFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(CustomerReturnFieldIndex.DecAmountAllocated), 0, 0, 15)
			AddElementFieldInfo("CustomerReturnEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(CustomerReturnFieldIndex.BlnVoid), 2, 0, 0)
			' The record-version field and the audit block close the return exactly as they close
			' the other header methods. A change to their lengths or types likely applies to all
			' six header methods.
			AddElementFieldInfo("CustomerReturnEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(CustomerReturnFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("CustomerReturnEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(CustomerReturnFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(CustomerReturnFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(CustomerReturnFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("CustomerReturnEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(CustomerReturnFieldIndex.StrVer), 10, 0, 0)
		end sub

#End Region

	End Class
End Namespace
