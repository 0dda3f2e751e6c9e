' Registers field metadata for point-of-sale and purchasing entities with the LLBLGen Pro base
' class FieldInfoProviderBase, using one Private Init method per entity. Each call passes the
' entity name, field name and .NET type, then the primary-key, foreign-key, read-only and nullable
' flags, then the field index, maximum length, scale and precision. Within each method the index
' starts at 0 and rises by one per call, so inserting a field means renumbering every later call
' to keep the run contiguous. Header entities are keyed by a single string id. Their detail
' entities pair that same id, flagged as both key and foreign key, with a line or payment-method
' number.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

		''' <summary>
		''' PosEntity gets sixteen fields, indexes 0 to 15, and StrPosid is the only field with the
		''' primary-key flag.
		''' </summary>
		Private Sub InitPosEntityInfos()
			' CntId has the same flags in every method: an Int32 marked read-only, non-nullable
			' and outside the key. Precision 10 is the digit count of Int32.MaxValue (2147483647),
			' and the length slot stays 0 because the field is numeric.
			MyBase.AddElementFieldInfo("PosEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			' Key strings use max length 40, and the detail entities repeat that length where they
			' carry StrPosid as part of their own key.
			MyBase.AddElementFieldInfo("PosEntity", "StrPosid", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PosEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			' StrCustomerId and StrWarehouseId are flagged foreign key and non-nullable, so the
			' metadata gives a sale no way to omit either.
			MyBase.AddElementFieldInfo("PosEntity", "StrCustomerId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			MyBase.AddElementFieldInfo("PosEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, 4, 40, 0, 0)
			' Double fields use precision 15 with scale 0 and length 0. Lengths are filled in only
			' for strings, where for example 40 caps an id at forty characters.
			MyBase.AddElementFieldInfo("PosEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 5, 0, 0, 15)
			MyBase.AddElementFieldInfo("PosEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False, 6, 0, 0, 10)
			' Boolean fields carry max length 2 and precision 0, unlike the Int32, Int16 and
			' Double fields, which put their size in precision.
			MyBase.AddElementFieldInfo("PosEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 7, 2, 0, 0)
			' DtmPostedDate is declared as Nullable(Of DateTime) and flagged nullable, so it can
			' hold Nothing until it is set. DtmDate and DtmDateEntered stay plain, non-nullable
			' DateTime.
			MyBase.AddElementFieldInfo("PosEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 8, 0, 0, 0)
			' Nullable strings keep the type String because a reference type can already hold
			' Nothing. Only value types, such as the posted date above, are wrapped in Nullable.
			MyBase.AddElementFieldInfo("PosEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 9, 40, 0, 0)
			MyBase.AddElementFieldInfo("PosEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 10, 2, 0, 0)
			' Int16 uses precision 5, the digit count of 32767.
			MyBase.AddElementFieldInfo("PosEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 11, 0, 0, 5)
			MyBase.AddElementFieldInfo("PosEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 12, 0, 0, 0)
			' Every non-detail entity in this class ends with the same five fields: SintRecVer,
			' DtmDateEntered, StrUserName and StrTerminalName at 50 characters, and StrVer at 10.
			MyBase.AddElementFieldInfo("PosEntity", "StrUserName", GetType(System.String), False, False, False, False, 13, 50, 0, 0)
			MyBase.AddElementFieldInfo("PosEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 14, 50, 0, 0)
			MyBase.AddElementFieldInfo("PosEntity", "StrVer", GetType(System.String), False, False, False, False, 15, 10, 0, 0)
		End Sub

		''' <summary>
		''' PosdetailEntity is keyed by StrPosid plus IntLineNo. For example, lines ("A",1) and
		''' ("A",2) of the same sale are distinct rows, and a second ("A",1) would repeat a key.
		''' </summary>
		Private Sub InitPosdetailEntityInfos()
			MyBase.AddElementFieldInfo("PosdetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			' StrPosid here is flagged both primary key and foreign key, tying each line to its
			' header id while also forming half of the line's own key.
			MyBase.AddElementFieldInfo("PosdetailEntity", "StrPosid", GetType(System.String), True, True, False, False, 1, 40, 0, 0)
			' IntLineNo is part of the key but not a foreign key. IntSort is a separate non-key
			' Int32, so ordering values can change without altering any key.
			MyBase.AddElementFieldInfo("PosdetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)
			MyBase.AddElementFieldInfo("PosdetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)
			' StrProductId is a non-nullable foreign key capped at 25 characters, and the purchase
			' detail entities below use the same length.
			MyBase.AddElementFieldInfo("PosdetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 4, 25, 0, 0)
			' StrUnitAbbreviation is limited to 3 characters and is nullable, so a line may have
			' no unit.
			MyBase.AddElementFieldInfo("PosdetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 5, 3, 0, 0)
			' Quantity, sales price, cost price and discount are all non-nullable Double values,
			' so each one always has a number even if it is zero.
			MyBase.AddElementFieldInfo("PosdetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)
			MyBase.AddElementFieldInfo("PosdetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PosdetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			MyBase.AddElementFieldInfo("PosdetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)
		End Sub

		''' <summary>
		''' PospaymentDetailEntity is keyed by StrPosid plus IntPaymentMethodId, and both are
		''' foreign keys. A sale can therefore hold one row per payment method; a second payment
		''' with the same method on the same sale would repeat the key.
		''' </summary>
		Private Sub InitPospaymentDetailEntityInfos()
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "StrPosid", GetType(System.String), True, True, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "IntPaymentMethodId", GetType(System.Int32), True, True, False, False, 2, 0, 0, 10)
			' IntSort is the only field here that sits outside the key and is not nullable, apart
			' from CntId and the amount.
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False, 4, 0, 0, 15)
			' StrCardNumber and StrAuthorizationCode are nullable and limited to 20 characters
			' each, so non-card payments can leave them empty.
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "StrCardNumber", GetType(System.String), False, False, False, True, 5, 20, 0, 0)
			MyBase.AddElementFieldInfo("PospaymentDetailEntity", "StrAuthorizationCode", GetType(System.String), False, False, False, True, 6, 20, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseEntity gets twenty-six fields, indexes 0 to 25, and StrPurchaseId is its only
		''' key.
		''' </summary>
		Private Sub InitPurchaseEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrPurchaseId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			' StrVendorId, StrCurrencyId and StrWarehouseId are the non-nullable foreign keys of
			' this header.
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrVendorId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			' StrOriginalDocument (40 characters) and StrOriginalDocumentType (150 characters) are
			' nullable, so a purchase need not point back to another document.
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 4, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 5, 150, 0, 0)
			' StrCurrencyId is capped at 3 characters, the same cap used for currency in the
			' purchase cost, order and return headers.
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, 6, 3, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			' DecExchangeFactor appears only in this entity. Because of it, later fields here sit
			' one index higher than in PurchaseReturnEntity, for example DecTransactionDiscount at
			' 13 here versus 11 there.
			MyBase.AddElementFieldInfo("PurchaseEntity", "DecExchangeFactor", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrRemarks", GetType(System.String), False, False, False, True, 9, 255, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, 10, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrVendorPurchaseNumber", GetType(System.String), False, False, False, True, 11, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DecOtherExpenses", GetType(System.Double), False, False, False, False, 12, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 13, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 14, 2, 0, 0)
			' Two dates here are nullable value types: DtmPostedDate and DtmExpectedPaymentDate.
			MyBase.AddElementFieldInfo("PurchaseEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 15, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 16, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 17, 0, 0, 0)
			' BlnAllocated and DecAmountAllocated are both non-nullable, so an unallocated
			' purchase still stores False and a number.
			MyBase.AddElementFieldInfo("PurchaseEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 18, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 19, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 20, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 21, 0, 0, 5)
			MyBase.AddElementFieldInfo("PurchaseEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 22, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrUserName", GetType(System.String), False, False, False, False, 23, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 24, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseEntity", "StrVer", GetType(System.String), False, False, False, False, 25, 10, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseCostEntity gets twenty-five fields, indexes 0 to 24. It is keyed by its own
		''' StrPurchaseCostId, not by the purchase id.
		''' </summary>
		Private Sub InitPurchaseCostEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrPurchaseCostId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			' The same field name can have a different index in different entities. BlnPosted, for
			' instance, is 13 here but 14 in PurchaseEntity, so indexes must never be copied from
			' one method into another.
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrVendorId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 4, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 5, 150, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, 6, 3, 0, 0)
			' StrPurchaseCostTypeId is a non-nullable foreign key of 25 characters, matching the
			' length of PurchaseCostTypeEntity's key.
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrPurchaseCostTypeId", GetType(System.String), False, True, False, False, 7, 25, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrRemarks", GetType(System.String), False, False, False, True, 9, 255, 0, 0)
			' StrPurchaseId is a non-nullable foreign key outside the key, with the same
			' 40-character length as PurchaseEntity's key. This lets many cost rows refer to one
			' purchase.
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrPurchaseId", GetType(System.String), False, True, False, False, 10, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 11, 0, 0, 15)
			' DecTransactionAmount is defined only in this entity and is non-nullable.
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DecTransactionAmount", GetType(System.Double), False, False, False, False, 12, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 13, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 14, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 15, 40, 0, 0)
			' DtmExpectedPaymentDate is nullable here as well, so a cost can be recorded without a
			' payment date.
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 16, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 17, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 18, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 19, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 20, 0, 0, 5)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 21, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrUserName", GetType(System.String), False, False, False, False, 22, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 23, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostEntity", "StrVer", GetType(System.String), False, False, False, False, 24, 10, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseCostTypeEntity gets eleven fields, indexes 0 to 10. IntFiscalYear comes before
		''' the key at index 1 but carries no key flag, so only StrPurchaseCostTypeId identifies a
		''' row.
		''' </summary>
		Private Sub InitPurchaseCostTypeEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False, 1, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrPurchaseCostTypeId", GetType(System.String), True, False, False, False, 2, 25, 0, 0)
			' Both description fields are nullable and limited to 100 characters.
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True, 3, 100, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, 4, 100, 0, 0)
			' StrAccountId is the only foreign key in this class that is also flagged nullable, so
			' a cost type may exist without an account.
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrAccountId", GetType(System.String), False, True, False, True, 5, 25, 0, 0)
			' This entity has no posted, void or allocation flags and ends directly with the
			' shared five trailing fields.
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 6, 0, 0, 5)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 7, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrUserName", GetType(System.String), False, False, False, False, 8, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 9, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseCostTypeEntity", "StrVer", GetType(System.String), False, False, False, False, 10, 10, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseDetailEntity is keyed by StrPurchaseId plus IntLineNo, with StrPurchaseId also a
		''' foreign key. The structure is the same as PosdetailEntity, but with a purchase id.
		''' </summary>
		Private Sub InitPurchaseDetailEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "StrPurchaseId", GetType(System.String), True, True, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)
			' StrSerial is nullable and limited to 5 characters. Inserting it at index 4 shifts
			' StrProductId to 5, where PosdetailEntity has it at 4.
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "StrSerial", GetType(System.String), False, False, False, True, 4, 5, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 5, 25, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 6, 3, 0, 0)
			' DecQty, DecForeignCurrencyCost and DecCost are all non-nullable Double values with
			' precision 15.
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "DecForeignCurrencyCost", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseDetailEntity", "DecCost", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)
		End Sub

		''' <summary>
		''' PurchaseOrderEntity gets eighteen fields, indexes 0 to 17. It has none of the posted,
		''' ledger, allocation, void or expected-payment fields, so SintRecVer comes as early as
		''' index 13.
		''' </summary>
		Private Sub InitPurchaseOrderEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrPurchaseOrderId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			' StrVendorId, StrCurrencyId and StrWarehouseId are non-nullable foreign keys here, as
			' in the purchase header.
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrVendorId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 4, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 5, 150, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, 6, 3, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrRemarks", GetType(System.String), False, False, False, True, 8, 255, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, 9, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrVendorPurchaseNumber", GetType(System.String), False, False, False, True, 10, 40, 0, 0)
			' DecOtherExpenses and DecTransactionDiscount are non-nullable Double values, at
			' indexes 11 and 12.
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "DecOtherExpenses", GetType(System.Double), False, False, False, False, 11, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 12, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 13, 0, 0, 5)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 14, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrUserName", GetType(System.String), False, False, False, False, 15, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 16, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderEntity", "StrVer", GetType(System.String), False, False, False, False, 17, 10, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseOrderDetailEntity matches PurchaseDetailEntity field for field in index, type,
		''' length and flags. The only difference is that its key and foreign key is
		''' StrPurchaseOrderId.
		''' </summary>
		Private Sub InitPurchaseOrderDetailEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "StrPurchaseOrderId", GetType(System.String), True, True, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)
			' StrSerial again sits at index 4 and is limited to 5 characters, which puts
			' StrProductId at index 5.
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "StrSerial", GetType(System.String), False, False, False, True, 4, 5, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 5, 25, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 6, 3, 0, 0)
			' The three quantity and cost Double values are non-nullable with precision 15, as in
			' the purchase detail entity.
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "DecForeignCurrencyCost", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseOrderDetailEntity", "DecCost", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)
		End Sub

		''' <summary>
		''' PurchaseReturnEntity gets twenty-three fields, indexes 0 to 22. That is the purchase
		''' header minus DecExchangeFactor, DecOtherExpenses and DtmExpectedPaymentDate, which moves
		''' every later index down.
		''' </summary>
		Private Sub InitPurchaseReturnEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrPurchaseReturnId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 2, 0, 0, 0)
			' StrVendorId, StrCurrencyId and StrWarehouseId are the non-nullable foreign keys of
			' this header.
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrVendorId", GetType(System.String), False, True, False, False, 3, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 4, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 5, 150, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, 6, 3, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrRemarks", GetType(System.String), False, False, False, True, 8, 255, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, 9, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrVendorPurchaseNumber", GetType(System.String), False, False, False, True, 10, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 11, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 12, 2, 0, 0)
			' DtmPostedDate is the only nullable date in this header.
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 13, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 14, 40, 0, 0)
			' BlnAllocated and DecAmountAllocated come right after StrGeneralLedgerId, at 15 and
			' 16, where PurchaseEntity places them at 18 and 19.
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 15, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 16, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 17, 2, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 18, 0, 0, 5)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 19, 0, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrUserName", GetType(System.String), False, False, False, False, 20, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 21, 50, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnEntity", "StrVer", GetType(System.String), False, False, False, False, 22, 10, 0, 0)
		End Sub

		''' <summary>
		''' PurchaseReturnDetailEntity is keyed by StrPurchaseReturnId plus IntLineNo, with the id
		''' also a foreign key. The other fields repeat the purchase detail layout.
		''' </summary>
		Private Sub InitPurchaseReturnDetailEntityInfos()
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "StrPurchaseReturnId", GetType(System.String), True, True, False, False, 1, 40, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)
			' StrSerial is nullable at index 4 with 5 characters, and StrProductId follows at 5 as
			' a non-nullable foreign key.
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "StrSerial", GetType(System.String), False, False, False, True, 4, 5, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 5, 25, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 6, 3, 0, 0)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "DecForeignCurrencyCost", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)
			' DecCost closes the run at index 9. Any field added after it would take index 10.
			MyBase.AddElementFieldInfo("PurchaseReturnDetailEntity", "DecCost", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)
		End Sub

	End Class
End Namespace
