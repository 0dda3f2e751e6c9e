' Registers, with the LLBLGen persistence info provider, how six purchasing entities map onto
' database tables and their columns. Each private Init method first declares one entity's table
' (catalog "NewDB", schema "Default") and its field count. It then adds one mapping per field.
' Each mapping gives the entity field name, column name, nullability, column type code, length,
' scale, precision, identity flag and sequence, type converter, .NET type and field index. Each
' method touches only its own entity name and writes into the mapping store inherited from
' PersistenceInfoProviderBase. Within a method the element mapping comes first, and its field
' indexes run from 0 to the count minus one.
Imports System.Xml.XPath

Imports System.Xml.Serialization


Imports LORLETO.MelvoLor.DAL.MapperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase 
#Region "InitClass"

		''' <summary>
		''' Maps the purchase header entity. Its 26 fields fall into four groups: the identity key
		''' (0), document data (1–13), posting, allocation and void state (14–20), and the audit
		''' columns shared by the header entities here (21–25).
		''' </summary>
		Private Sub InitPurchaseEntityMappings()
			' The last argument, 26, is the number of fields and equals the highest field index
			' below (25) plus one. Adding or removing a field mapping means changing this count
			' and renumbering every following index.
			AddElementMapping("PurchaseEntity", "NewDB", "Default", "Purchase", 26)
			' CntId is the identity column: True marks it as database-generated, and "@@IDENTITY"
			' is the expression used to read the new key back after an insert, so the value is not
			' supplied when inserting. Precision 10 fits an Integer.
			AddElementFieldMapping("PurchaseEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' The business key StrPurchaseId is a separate non-nullable string of up to 40
			' characters. PurchaseCost and PurchaseDetail map a column with the same name and
			' length, so a length change here should be mirrored there.
			AddElementFieldMapping("PurchaseEntity","StrPurchaseId", "strPurchaseId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("PurchaseEntity","DtmDate", "dtmDate", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("PurchaseEntity","StrVendorId", "strVendorId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 3)
			' Optional fields pass True in the nullable position. StrOriginalDocument and
			' StrOriginalDocumentType (up to 150 characters) may be left empty in the database,
			' unlike the vendor and currency ids around them.
			AddElementFieldMapping("PurchaseEntity","StrOriginalDocument", "strOriginalDocument", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("PurchaseEntity","StrOriginalDocumentType", "strOriginalDocumentType", True, 202, 150, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseEntity","StrCurrencyId", "strCurrencyId", False, 202, 3, 0, 0, False, "", Nothing, GetType(String), 6)
			' Rate and amount columns map to Double with scale 0 and precision 15 as passed here.
			' The exchange rate and exchange factor are stored as independent columns, and nothing
			' in this mapping relates one to the other.
			AddElementFieldMapping("PurchaseEntity","DecExchangeRate", "decExchangeRate", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			AddElementFieldMapping("PurchaseEntity","DecExchangeFactor", "decExchangeFactor", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("PurchaseEntity","StrRemarks", "strRemarks", True, 202, 255, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("PurchaseEntity","StrWarehouseId", "strWarehouseId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 10)
			AddElementFieldMapping("PurchaseEntity","StrVendorPurchaseNumber", "strVendorPurchaseNumber", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 11)
			AddElementFieldMapping("PurchaseEntity","DecOtherExpenses", "decOtherExpenses", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			AddElementFieldMapping("PurchaseEntity","DecTransactionDiscount", "decTransactionDiscount", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 13)
			' All three flags (BlnPosted, BlnAllocated, BlnVoid) use the same type code and a
			' length of 2. Keep these parameters identical for any new flag so it is read and
			' written like the others.
			AddElementFieldMapping("PurchaseEntity","BlnPosted", "blnPosted", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 14)
			' DtmPostedDate is nullable while BlnPosted is not, so a row can hold a flag value
			' with no posting date. The general ledger id and the expected payment date are
			' nullable in the same way.
			AddElementFieldMapping("PurchaseEntity","DtmPostedDate", "dtmPostedDate", True, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 15)
			AddElementFieldMapping("PurchaseEntity","StrGeneralLedgerId", "strGeneralLedgerId", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 16)
			AddElementFieldMapping("PurchaseEntity","DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 17)
			AddElementFieldMapping("PurchaseEntity","BlnAllocated", "blnAllocated", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 18)
			AddElementFieldMapping("PurchaseEntity","DecAmountAllocated", "decAmountAllocated", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 19)
			AddElementFieldMapping("PurchaseEntity","BlnVoid", "blnVoid", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 20)
			' The audit block starts here. SintRecVer is a Short with precision 5, followed by
			' entry date, user name and terminal name (50 characters each) and StrVer (10
			' characters). All are non-nullable, so every insert must supply them.
			AddElementFieldMapping("PurchaseEntity","SintRecVer", "sintRecVer", False, 2, 0, 0, 5, False, "", Nothing, GetType(Short), 21)
			AddElementFieldMapping("PurchaseEntity","DtmDateEntered", "dtmDateEntered", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 22)
			AddElementFieldMapping("PurchaseEntity","StrUserName", "strUserName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 23)
			AddElementFieldMapping("PurchaseEntity","StrTerminalName", "strTerminalName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 24)
			AddElementFieldMapping("PurchaseEntity","StrVer", "strVer", False, 202, 10, 0, 0, False, "", Nothing, GetType(String), 25)
		End Sub
		
		''' <summary>
		''' Maps purchase cost rows. The layout follows the purchase header but adds a cost type id
		''' and a transaction amount. It drops warehouse, vendor purchase number, other expenses,
		''' exchange factor and the audit-free detail columns, giving 25 fields.
		''' </summary>
		Private Sub InitPurchaseCostEntityMappings()
			' 25 fields, so the indexes below run from 0 through 24.
			AddElementMapping("PurchaseCostEntity", "NewDB", "Default", "PurchaseCost", 25)
			AddElementFieldMapping("PurchaseCostEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			AddElementFieldMapping("PurchaseCostEntity","StrPurchaseCostId", "strPurchaseCostId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("PurchaseCostEntity","DtmDate", "dtmDate", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("PurchaseCostEntity","StrVendorId", "strVendorId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("PurchaseCostEntity","StrOriginalDocument", "strOriginalDocument", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("PurchaseCostEntity","StrOriginalDocumentType", "strOriginalDocumentType", True, 202, 150, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseCostEntity","StrCurrencyId", "strCurrencyId", False, 202, 3, 0, 0, False, "", Nothing, GetType(String), 6)
			' StrPurchaseCostTypeId is 25 characters long, the same length as the column with that
			' name in the PurchaseCostType mapping.
			AddElementFieldMapping("PurchaseCostEntity","StrPurchaseCostTypeId", "strPurchaseCostTypeId", False, 202, 25, 0, 0, False, "", Nothing, GetType(String), 7)
			AddElementFieldMapping("PurchaseCostEntity","DecExchangeRate", "decExchangeRate", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("PurchaseCostEntity","StrRemarks", "strRemarks", True, 202, 255, 0, 0, False, "", Nothing, GetType(String), 9)
			' StrPurchaseId sits at index 10 here rather than 1 as on the purchase header. Field
			' indexes are per entity, so the same column name can occupy different positions in
			' different entities.
			AddElementFieldMapping("PurchaseCostEntity","StrPurchaseId", "strPurchaseId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 10)
			AddElementFieldMapping("PurchaseCostEntity","DecTransactionDiscount", "decTransactionDiscount", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 11)
			AddElementFieldMapping("PurchaseCostEntity","DecTransactionAmount", "decTransactionAmount", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			AddElementFieldMapping("PurchaseCostEntity","BlnPosted", "blnPosted", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 13)
			AddElementFieldMapping("PurchaseCostEntity","DtmPostedDate", "dtmPostedDate", True, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 14)
			AddElementFieldMapping("PurchaseCostEntity","StrGeneralLedgerId", "strGeneralLedgerId", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 15)
			AddElementFieldMapping("PurchaseCostEntity","DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 16)
			AddElementFieldMapping("PurchaseCostEntity","BlnAllocated", "blnAllocated", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 17)
			AddElementFieldMapping("PurchaseCostEntity","DecAmountAllocated", "decAmountAllocated", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 18)
			AddElementFieldMapping("PurchaseCostEntity","BlnVoid", "blnVoid", False, 11, 2, 0, 0, False, "", Nothing, GetType(Boolean), 19)
			AddElementFieldMapping("PurchaseCostEntity","SintRecVer", "sintRecVer", False, 2, 0, 0, 5, False, "", Nothing, GetType(Short), 20)
			AddElementFieldMapping("PurchaseCostEntity","DtmDateEntered", "dtmDateEntered", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 21)
			AddElementFieldMapping("PurchaseCostEntity","StrUserName", "strUserName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 22)
			AddElementFieldMapping("PurchaseCostEntity","StrTerminalName", "strTerminalName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 23)
			' StrVer closes the list at index 24, consistent with the count of 25 declared above.
			AddElementFieldMapping("PurchaseCostEntity","StrVer", "strVer", False, 202, 10, 0, 0, False, "", Nothing, GetType(String), 24)
		End Sub
		
		''' <summary>
		''' Maps the cost type lookup. Besides the identity and audit columns it holds a fiscal
		''' year, the type id, two optional descriptions and an optional account id, 11 fields in
		''' all.
		''' </summary>
		Private Sub InitPurchaseCostTypeEntityMappings()
			AddElementMapping("PurchaseCostTypeEntity", "NewDB", "Default", "PurchaseCostType", 11)
			AddElementFieldMapping("PurchaseCostTypeEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' IntFiscalYear is a non-nullable Integer placed before the type id, so every cost
			' type row carries a year value alongside its id.
			AddElementFieldMapping("PurchaseCostTypeEntity","IntFiscalYear", "intFiscalYear", False, 3, 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			AddElementFieldMapping("PurchaseCostTypeEntity","StrPurchaseCostTypeId", "strPurchaseCostTypeId", False, 202, 25, 0, 0, False, "", Nothing, GetType(String), 2)
			' StrDescriptionEn and StrDescriptionAr are each nullable and limited to 100
			' characters.
			AddElementFieldMapping("PurchaseCostTypeEntity","StrDescriptionEn", "strDescriptionEn", True, 202, 100, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("PurchaseCostTypeEntity","StrDescriptionAr", "strDescriptionAr", True, 202, 100, 0, 0, False, "", Nothing, GetType(String), 4)
			' StrAccountId is nullable and 25 characters long, so a cost type row can be stored
			' without an account.
			AddElementFieldMapping("PurchaseCostTypeEntity","StrAccountId", "strAccountId", True, 202, 25, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseCostTypeEntity","SintRecVer", "sintRecVer", False, 2, 0, 0, 5, False, "", Nothing, GetType(Short), 6)
			AddElementFieldMapping("PurchaseCostTypeEntity","DtmDateEntered", "dtmDateEntered", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 7)
			AddElementFieldMapping("PurchaseCostTypeEntity","StrUserName", "strUserName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 8)
			AddElementFieldMapping("PurchaseCostTypeEntity","StrTerminalName", "strTerminalName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("PurchaseCostTypeEntity","StrVer", "strVer", False, 202, 10, 0, 0, False, "", Nothing, GetType(String), 10)
		End Sub
		
		''' <summary>
		''' Maps the lines of a purchase. Unlike the header entities it has no audit columns, so its
		''' 10 fields end with the cost value at index 9.
		''' </summary>
		Private Sub InitPurchaseDetailEntityMappings()
			AddElementMapping("PurchaseDetailEntity", "NewDB", "Default", "PurchaseDetail", 10)
			AddElementFieldMapping("PurchaseDetailEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' Lines refer to their purchase by the 40-character StrPurchaseId, the same length as
			' the header's column. IntLineNo and IntSort, both non-nullable Integers with
			' precision 10, give each line its number and position.
			AddElementFieldMapping("PurchaseDetailEntity","StrPurchaseId", "strPurchaseId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("PurchaseDetailEntity","IntLineNo", "intLineNo", False, 3, 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			AddElementFieldMapping("PurchaseDetailEntity","IntSort", "intSort", False, 3, 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
			' StrSerial is optional and limited to 5 characters, and the unit abbreviation that
			' follows is limited to 3.
			AddElementFieldMapping("PurchaseDetailEntity","StrSerial", "strSerial", True, 202, 5, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("PurchaseDetailEntity","StrProductId", "strProductId", False, 202, 25, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseDetailEntity","StrUnitAbbreviation", "strUnitAbbreviation", True, 202, 3, 0, 0, False, "", Nothing, GetType(String), 6)
			' Quantity and both costs are non-nullable Doubles with precision 15. The
			' foreign-currency cost and the cost are separate columns, and this mapping defines no
			' conversion between them.
			AddElementFieldMapping("PurchaseDetailEntity","DecQty", "decQty", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			AddElementFieldMapping("PurchaseDetailEntity","DecForeignCurrencyCost", "decForeignCurrencyCost", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("PurchaseDetailEntity","DecCost", "decCost", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 9)
		End Sub
		
		''' <summary>
		''' Maps the purchase order header with 18 fields. It carries the purchase's document fields
		''' without the exchange factor, then goes straight into the audit columns. Because the
		''' posting, allocation and void fields are absent, SintRecVer is index 13 here versus 21 on
		''' PurchaseEntity.
		''' </summary>
		Private Sub InitPurchaseOrderEntityMappings()
			' 18 fields: indexes 0 through 17, with StrVer last at 17.
			AddElementMapping("PurchaseOrderEntity", "NewDB", "Default", "PurchaseOrder", 18)
			AddElementFieldMapping("PurchaseOrderEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			AddElementFieldMapping("PurchaseOrderEntity","StrPurchaseOrderId", "strPurchaseOrderId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("PurchaseOrderEntity","DtmDate", "dtmDate", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("PurchaseOrderEntity","StrVendorId", "strVendorId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("PurchaseOrderEntity","StrOriginalDocument", "strOriginalDocument", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("PurchaseOrderEntity","StrOriginalDocumentType", "strOriginalDocumentType", True, 202, 150, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseOrderEntity","StrCurrencyId", "strCurrencyId", False, 202, 3, 0, 0, False, "", Nothing, GetType(String), 6)
			AddElementFieldMapping("PurchaseOrderEntity","DecExchangeRate", "decExchangeRate", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			AddElementFieldMapping("PurchaseOrderEntity","StrRemarks", "strRemarks", True, 202, 255, 0, 0, False, "", Nothing, GetType(String), 8)
			AddElementFieldMapping("PurchaseOrderEntity","StrWarehouseId", "strWarehouseId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("PurchaseOrderEntity","StrVendorPurchaseNumber", "strVendorPurchaseNumber", True, 202, 40, 0, 0, False, "", Nothing, GetType(String), 10)
			AddElementFieldMapping("PurchaseOrderEntity","DecOtherExpenses", "decOtherExpenses", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 11)
			AddElementFieldMapping("PurchaseOrderEntity","DecTransactionDiscount", "decTransactionDiscount", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			' The audit block here matches the purchase header's in types, lengths and
			' nullability. Only the indexes differ, starting at 13 instead of 21.
			AddElementFieldMapping("PurchaseOrderEntity","SintRecVer", "sintRecVer", False, 2, 0, 0, 5, False, "", Nothing, GetType(Short), 13)
			AddElementFieldMapping("PurchaseOrderEntity","DtmDateEntered", "dtmDateEntered", False, 7, 0, 0, 0, False, "", Nothing, GetType(DateTime), 14)
			AddElementFieldMapping("PurchaseOrderEntity","StrUserName", "strUserName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 15)
			AddElementFieldMapping("PurchaseOrderEntity","StrTerminalName", "strTerminalName", False, 202, 50, 0, 0, False, "", Nothing, GetType(String), 16)
			AddElementFieldMapping("PurchaseOrderEntity","StrVer", "strVer", False, 202, 10, 0, 0, False, "", Nothing, GetType(String), 17)
		End Sub
		
		''' <summary>
		''' Maps purchase order lines. Column for column it matches PurchaseDetail except that the
		''' parent key is StrPurchaseOrderId. Every other field has the same name, type, length,
		''' nullability and index.
		''' </summary>
		Private Sub InitPurchaseOrderDetailEntityMappings()
			' 10 fields, indexes 0 through 9, the same count as PurchaseDetail.
			AddElementMapping("PurchaseOrderDetailEntity", "NewDB", "Default", "PurchaseOrderDetail", 10)
			AddElementFieldMapping("PurchaseOrderDetailEntity","CntId", "cntId", False, 3, 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' StrPurchaseOrderId is 40 characters, matching the key column of the same name in the
			' purchase order header mapping.
			AddElementFieldMapping("PurchaseOrderDetailEntity","StrPurchaseOrderId", "strPurchaseOrderId", False, 202, 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("PurchaseOrderDetailEntity","IntLineNo", "intLineNo", False, 3, 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			AddElementFieldMapping("PurchaseOrderDetailEntity","IntSort", "intSort", False, 3, 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
			AddElementFieldMapping("PurchaseOrderDetailEntity","StrSerial", "strSerial", True, 202, 5, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("PurchaseOrderDetailEntity","StrProductId", "strProductId", False, 202, 25, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("PurchaseOrderDetailEntity","StrUnitAbbreviation", "strUnitAbbreviation", True, 202, 3, 0, 0, False, "", Nothing, GetType(String), 6)
			' Quantity, foreign-currency cost and cost are non-nullable Doubles with precision 15,
			' as on purchase lines.
			AddElementFieldMapping("PurchaseOrderDetailEntity","DecQty", "decQty", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			AddElementFieldMapping("PurchaseOrderDetailEntity","DecForeignCurrencyCost", "decForeignCurrencyCost", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("PurchaseOrderDetailEntity","DecCost", "decCost", False, 5, 0, 0, 15, False, "", Nothing, GetType(Double), 9)
		End Sub
		
#End Region
	End Class

End Namespace
