' Registers column metadata with the LLBLGen Pro runtime for nine entities, from
' CompanyPreferenceEntity through CustomerCreditMemoEntity, by calling the inherited
' AddElementFieldInfo once per field. Each Private Sub covers one entity and passes, in order, the
' entity name, field name, .NET type, primary-key flag, foreign-key flag, read-only flag, nullable
' flag, field index, maximum length, scale and precision. The entity name string groups the calls,
' so it must be spelled the same on every line of a Sub. Within each entity the field indexes
' count up from 0 with no gaps. Inserting or removing a field therefore means renumbering every
' field after it.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

		''' <summary> Inits CompanyPreferenceEntity's FieldInfo objects</summary>
		Private Sub InitCompanyPreferenceEntityInfos()
			' Trace of the arguments: CntId is Int32, primary key True, foreign key False,
			' read-only True, nullable False, index 0, max length 0, scale 0, precision 10. Unlike
			' most entities here, CompanyPreferenceEntity is keyed on CntId alone. Numeric fields
			' carry a max length of 0 and a precision: 10 for Int32, 5 for Int16, 15 for Double
			' and 3 for Byte.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "CntId", GetType(System.Int32), True, False, True, False,  0, 0, 0, CType(10,Byte))
			' The English company name is required (nullable False), while the Arabic one on the
			' next line is nullable. Both are limited to 150 characters.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrCompanyNameEn", GetType(System.String), False, False, False, False,  1, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrCompanyNameAr", GetType(System.String), False, False, False, True,  2, 150, 0, CType(0,Byte))
			' This max length is far larger than any other string length in the file. It must stay
			' in step with the column if either side changes.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAddress", GetType(System.String), False, False, False, True,  3, 536870911, 0, CType(0,Byte))
			' The six account segment formats use consecutive indexes 4 to 9, and each is a
			' required 10-character string. Adding a seventh would push StrTransactionPrefix and
			' every later index up by one.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentOneFormat", GetType(System.String), False, False, False, False,  4, 10, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentTwoFormat", GetType(System.String), False, False, False, False,  5, 10, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentThreeFormat", GetType(System.String), False, False, False, False,  6, 10, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentFourFormat", GetType(System.String), False, False, False, False,  7, 10, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentFiveFormat", GetType(System.String), False, False, False, False,  8, 10, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrAccountSegmentSixFormat", GetType(System.String), False, False, False, False,  9, 10, 0, CType(0,Byte))
			' Prefix, number format and suffix are all nullable 30-character strings, so any of
			' them may be absent.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrTransactionPrefix", GetType(System.String), False, False, False, True,  10, 30, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrTransactionNumberFormat", GetType(System.String), False, False, False, True,  11, 30, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrTransactionSuffix", GetType(System.String), False, False, False, True,  12, 30, 0, CType(0,Byte))
			' The length of 3 matches CurrencyEntity.StrCurrencyId. Here the foreign-key flag is
			' False, whereas CustomerCreditMemoEntity.StrCurrencyId sets it True.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrDefaultCurrencyId", GetType(System.String), False, False, False, True,  13, 3, 0, CType(0,Byte))
			' This is the first of the five trailing fields SintRecVer, DtmDateEntered,
			' StrUserName, StrTerminalName and StrVer. They close every entity in this file except
			' CostCenterAllocationEntity and CustomerAssetSaleDetailEntity. SintRecVer is a
			' required Int16 with precision 5.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  14, 0, 0, CType(5,Byte))
			' DateTime fields carry no length or precision, and this one is required.
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  15, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrUserName", GetType(System.String), False, False, False, False,  16, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  17, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CompanyPreferenceEntity", "StrVer", GetType(System.String), False, False, False, False,  18, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CostCenterEntity's FieldInfo objects</summary>
		Private Sub InitCostCenterEntityInfos()
			' CntId is read-only here but not the key, so it is never written back. The key is
			' StrCostCenterId at index 2. CreditMemoPurposeEntity follows the same pattern.
			Me.AddElementFieldInfo("CostCenterEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, CType(10,Byte))
			' The string key is 25 characters. StrParentCostCenterId at index 6 has the same
			' length but is nullable and not flagged as a foreign key.
			Me.AddElementFieldInfo("CostCenterEntity", "StrCostCenterId", GetType(System.String), True, False, False, False,  2, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  3, 100, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 100, 0, CType(0,Byte))
			' IntIndent is a required Int32, so every row needs a value.
			Me.AddElementFieldInfo("CostCenterEntity", "IntIndent", GetType(System.Int32), False, False, False, False,  5, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrParentCostCenterId", GetType(System.String), False, False, False, True,  6, 25, 0, CType(0,Byte))
			' Boolean fields in this file consistently pass a max length of 2 with precision 0,
			' and all are non-nullable.
			Me.AddElementFieldInfo("CostCenterEntity", "BlnMain", GetType(System.Boolean), False, False, False, False,  7, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "BlnActive", GetType(System.Boolean), False, False, False, False,  8, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  9, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  10, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrUserName", GetType(System.String), False, False, False, False,  11, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  12, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterEntity", "StrVer", GetType(System.String), False, False, False, False,  13, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CostCenterAllocationEntity's FieldInfo objects</summary>
		Private Sub InitCostCenterAllocationEntityInfos()
			' Like CompanyPreferenceEntity, CostCenterAllocationEntity uses its read-only CntId as
			' the sole primary key. It has no trailing
			' SintRecVer/DtmDateEntered/StrUserName/StrTerminalName/StrVer fields.
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "CntId", GetType(System.Int32), True, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "StrEntityType", GetType(System.String), False, False, False, False,  1, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "StrTransactionId", GetType(System.String), False, False, False, False,  2, 40, 0, CType(0,Byte))
			' A nullable value-type field is declared as Nullable(Of Int32) together with a True
			' nullable flag. Nullable strings stay typed as String and rely on the flag alone.
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "IntTransactionLineNo", GetType(Nullable(Of System.Int32)), False, False, False, True,  3, 0, 0, CType(10,Byte))
			' StrCostCenterId is a required foreign key, while StrAccountId on the next line is a
			' nullable foreign key. Both are 25 characters, the same as
			' CostCenterEntity.StrCostCenterId.
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "StrCostCenterId", GetType(System.String), False, True, False, False,  4, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "StrAccountId", GetType(System.String), False, True, False, True,  5, 25, 0, CType(0,Byte))
			' Every Dec-prefixed field in this file is typed Double with precision 15, so amounts
			' travel as floating point rather than Decimal.
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "DecAmount", GetType(System.Double), False, False, False, False,  6, 0, 0, CType(15,Byte))
			' IntAmountType is a required Byte with precision 3.
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "IntAmountType", GetType(System.Byte), False, False, False, False,  7, 0, 0, CType(3,Byte))
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  8, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CostCenterAllocationEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  9, 2, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CreditMemoPurposeEntity's FieldInfo objects</summary>
		Private Sub InitCreditMemoPurposeEntityInfos()
			' CreditMemoPurposeEntity mirrors CostCenterEntity: a read-only CntId, IntFiscalYear
			' at index 1, and a 25-character string key at index 2.
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrCreditMemoPurposeId", GetType(System.String), True, False, False, False,  2, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrCreditMemoFor", GetType(System.String), False, False, False, False,  3, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  4, 100, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  5, 100, 0, CType(0,Byte))
			' The account link is an optional 25-character foreign key, the same shape as
			' StrAccountId in CostCenterAllocationEntity and CustomerEntity.
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrAccountId", GetType(System.String), False, True, False, True,  6, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  7, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  8, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrUserName", GetType(System.String), False, False, False, False,  9, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  10, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CreditMemoPurposeEntity", "StrVer", GetType(System.String), False, False, False, False,  11, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CurrencyEntity's FieldInfo objects</summary>
		Private Sub InitCurrencyEntityInfos()
			' CurrencyEntity is keyed by the 3-character StrCurrencyId at index 1, not by the
			' read-only CntId.
			Me.AddElementFieldInfo("CurrencyEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrCurrencyId", GetType(System.String), True, False, False, False,  1, 3, 0, CType(0,Byte))
			' Unlike the descriptions of the other entities (nullable, 100 characters), the
			' currency's English description is required and limited to 20 characters. Its Arabic
			' description is nullable and also 20 characters.
			Me.AddElementFieldInfo("CurrencyEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  2, 20, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  3, 20, 0, CType(0,Byte))
			' The exchange rate, buy rate and sell rate are all required Doubles. A currency row
			' cannot be saved with any of them null.
			Me.AddElementFieldInfo("CurrencyEntity", "DblExchangeRate", GetType(System.Double), False, False, False, False,  4, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "DblBuy", GetType(System.Double), False, False, False, False,  5, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "DblSell", GetType(System.Double), False, False, False, False,  6, 0, 0, CType(15,Byte))
			' DtmDate is the only nullable field in CurrencyEntity with a value type, hence the
			' Nullable(Of DateTime) type.
			Me.AddElementFieldInfo("CurrencyEntity", "DtmDate", GetType(Nullable(Of System.DateTime)), False, False, False, True,  7, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrSymbol", GetType(System.String), False, False, False, True,  8, 5, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "IntDecimalDigits", GetType(System.Int32), False, False, False, False,  9, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrMemo", GetType(System.String), False, False, False, True,  10, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "BlnLocalCurrency", GetType(System.Boolean), False, False, False, False,  11, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "IntSort", GetType(System.Int32), False, False, False, False,  12, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  13, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  14, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrUserName", GetType(System.String), False, False, False, False,  15, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  16, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CurrencyEntity", "StrVer", GetType(System.String), False, False, False, False,  17, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CustomerEntity's FieldInfo objects</summary>
		Private Sub InitCustomerEntityInfos()
			' CustomerEntity has 33 fields, indexes 0 to 32. Its 40-character StrCustomerId key
			' matches the StrCustomerId foreign keys in CustomerAssetSaleEntity and
			' CustomerCreditMemoEntity.
			Me.AddElementFieldInfo("CustomerEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrCustomerId", GetType(System.String), True, False, False, False,  1, 40, 0, CType(0,Byte))
			' Only the English company name is required. The contact, address and communication
			' fields that follow are all nullable.
			Me.AddElementFieldInfo("CustomerEntity", "StrCompanyNameEn", GetType(System.String), False, False, False, False,  2, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrCompanyNameAr", GetType(System.String), False, False, False, True,  3, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrContactName", GetType(System.String), False, False, False, True,  4, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrAddress", GetType(System.String), False, False, False, True,  5, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrPobox", GetType(System.String), False, False, False, True,  6, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrPostalCode", GetType(System.String), False, False, False, True,  7, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrCountry", GetType(System.String), False, False, False, True,  8, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrJobTitle", GetType(System.String), False, False, False, True,  9, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrDepartment", GetType(System.String), False, False, False, True,  10, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrTelephone", GetType(System.String), False, False, False, True,  11, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrFacsimile", GetType(System.String), False, False, False, True,  12, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrMobile", GetType(System.String), False, False, False, True,  13, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrPager", GetType(System.String), False, False, False, True,  14, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrEmail", GetType(System.String), False, False, False, True,  15, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrWebPage", GetType(System.String), False, False, False, True,  16, 100, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrRemarks", GetType(System.String), False, False, False, True,  17, 255, 0, CType(0,Byte))
			' IntPriceLevel and the three flags after it are required, so a new customer must
			' supply them.
			Me.AddElementFieldInfo("CustomerEntity", "IntPriceLevel", GetType(System.Int32), False, False, False, False,  18, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "BlnCreditCustomer", GetType(System.Boolean), False, False, False, False,  19, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "BlnBlackList", GetType(System.Boolean), False, False, False, False,  20, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "BlnActive", GetType(System.Boolean), False, False, False, False,  21, 2, 0, CType(0,Byte))
			' StrAccountId is flagged as a foreign key. StrWarehouseId on the next line is not,
			' although CustomerAssetSaleEntity.StrWarehouseId, of the same length, is both a
			' required field and a foreign key.
			Me.AddElementFieldInfo("CustomerEntity", "StrAccountId", GetType(System.String), False, True, False, True,  22, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrWarehouseId", GetType(System.String), False, False, False, True,  23, 40, 0, CType(0,Byte))
			' The opening balance and its date are optional, using Nullable(Of Double) and
			' Nullable(Of DateTime). DecAmountAllocated at index 27 is a required plain Double.
			Me.AddElementFieldInfo("CustomerEntity", "DecOpeningBalance", GetType(Nullable(Of System.Double)), False, False, False, True,  24, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "DtmOpeningBalanceDate", GetType(Nullable(Of System.DateTime)), False, False, False, True,  25, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  26, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  27, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  28, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  29, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrUserName", GetType(System.String), False, False, False, False,  30, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  31, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerEntity", "StrVer", GetType(System.String), False, False, False, False,  32, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CustomerAssetSaleEntity's FieldInfo objects</summary>
		Private Sub InitCustomerAssetSaleEntityInfos()
			' CustomerAssetSaleEntity is keyed by the 40-character StrCustomerAssetSaleId at index
			' 1. CustomerAssetSaleDetailEntity uses the same length for its link to this key.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrCustomerAssetSaleId", GetType(System.String), True, False, False, False,  1, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnPaidFullInCash", GetType(System.Boolean), False, False, False, False,  2, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False,  3, 2, 0, CType(0,Byte))
			' The cash account is an optional foreign key, so a sale row can be saved without one.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  4, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  5, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrLpono", GetType(System.String), False, False, False, True,  6, 20, 0, CType(0,Byte))
			' The customer and warehouse links (indexes 7 and 11) are required foreign keys.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrCustomerId", GetType(System.String), False, True, False, False,  7, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrDeliverTo", GetType(System.String), False, False, False, True,  8, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True,  9, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True,  10, 150, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrWarehouseId", GetType(System.String), False, True, False, False,  11, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrRemarks", GetType(System.String), False, False, False, True,  12, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False,  13, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  14, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  15, 2, 0, CType(0,Byte))
			' BlnPosted is always present, while DtmPostedDate is nullable and may be left empty.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DtmPostedDate", GetType(Nullable(Of System.DateTime)), False, False, False, True,  16, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  17, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnPickingListComplete", GetType(System.Boolean), False, False, False, False,  18, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DtmExpectedPaymentDate", GetType(Nullable(Of System.DateTime)), False, False, False, True,  19, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  20, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  21, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False,  22, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrBankDepositId", GetType(System.String), False, False, False, True,  23, 40, 0, CType(0,Byte))
			' StrSalesEmployeeId is the only other optional foreign key in this entity besides
			' StrCashAccountId.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrSalesEmployeeId", GetType(System.String), False, True, False, True,  24, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  25, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  26, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  27, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrUserName", GetType(System.String), False, False, False, False,  28, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  29, 50, 0, CType(0,Byte))
			' The last index here is 30, giving 31 fields in total.
			Me.AddElementFieldInfo("CustomerAssetSaleEntity", "StrVer", GetType(System.String), False, False, False, False,  30, 10, 0, CType(0,Byte))
		End Sub

		''' <summary> Inits CustomerAssetSaleDetailEntity's FieldInfo objects</summary>
		Private Sub InitCustomerAssetSaleDetailEntityInfos()
			' The detail rows have a composite key: StrCustomerAssetSaleId (index 1) plus
			' IntLineNo (index 2). Two rows of the same sale must therefore differ in IntLineNo.
			' CntId is read-only but not part of the key.
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			' This field is flagged as both primary key and foreign key. Its 40-character length
			' matches CustomerAssetSaleEntity.StrCustomerAssetSaleId.
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "StrCustomerAssetSaleId", GetType(System.String), True, True, False, False,  1, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, CType(10,Byte))
			' StrAssetId is a required 25-character foreign key. The unit abbreviation on the next
			' line is optional and at most 3 characters.
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "StrAssetId", GetType(System.String), False, True, False, False,  4, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True,  5, 3, 0, CType(0,Byte))
			' Quantity, sales price, cost price and discount are required Doubles with precision
			' 15.
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "DecQty", GetType(System.Double), False, False, False, False,  6, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False,  7, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False,  8, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerAssetSaleDetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False,  9, 0, 0, CType(15,Byte))
		End Sub

		''' <summary> Inits CustomerCreditMemoEntity's FieldInfo objects</summary>
		Private Sub InitCustomerCreditMemoEntityInfos()
			' CustomerCreditMemoEntity is keyed by StrCustomerCreditMemoId at index 1, and its
			' CntId is read-only.
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, CType(10,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrCustomerCreditMemoId", GetType(System.String), True, False, False, False,  1, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, CType(0,Byte))
			' The customer, purpose and currency links at indexes 3 to 5 are all required foreign
			' keys. Their lengths (40, 25, 3) equal those of the keys of CustomerEntity,
			' CreditMemoPurposeEntity and CurrencyEntity.
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrCustomerId", GetType(System.String), False, True, False, False,  3, 40, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrCreditMemoPurposeId", GetType(System.String), False, True, False, False,  4, 25, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  5, 3, 0, CType(0,Byte))
			' The exchange rate, the rated amount and the amount are three separate required
			' Doubles.
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  6, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DecAmount", GetType(System.Double), False, False, False, False,  8, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrRemarks", GetType(System.String), False, False, False, True,  9, 255, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  10, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DtmPostedDate", GetType(Nullable(Of System.DateTime)), False, False, False, True,  11, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  12, 40, 0, CType(0,Byte))
			' BlnReconciled and BlnAllocated are each followed by a required Double amount, so a
			' memo row always carries both amounts, even when its flags are False.
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  13, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  14, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  15, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  16, 0, 0, CType(15,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  17, 2, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  18, 0, 0, CType(5,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  19, 0, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrUserName", GetType(System.String), False, False, False, False,  20, 50, 0, CType(0,Byte))
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  21, 50, 0, CType(0,Byte))
			' StrVer at index 22 is the last field, giving 23 fields for this entity.
			Me.AddElementFieldInfo("CustomerCreditMemoEntity", "StrVer", GetType(System.String), False, False, False, False,  22, 10, 0, CType(0,Byte))
		End Sub
	End Class
End Namespace
