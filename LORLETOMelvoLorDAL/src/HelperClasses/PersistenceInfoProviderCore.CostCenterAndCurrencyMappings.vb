' Registers, for six entity types, how each entity maps to a table in catalog "NewDB" under schema
' "Default", and how each of its fields maps to a column. Each Init method first calls
' AddElementMapping with the entity name, catalog, schema, table name and field count. It then
' calls AddElementFieldMapping once per field, in order of the field index passed as the last
' argument. The indexes in every method run from 0 to one less than the count given to
' AddElementMapping. Each field call passes the field name, column name, a nullable flag, an
' OleDbType, length, scale, precision, an identity flag with its source, Nothing, the .NET type
' and the index.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses
	Partial Friend Class PersistenceInfoProviderCore 
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' Builds the CostCenter table mapping: one element registration followed by fourteen field
		''' registrations with indexes 0 to 13.
		''' </summary>
		Private Sub InitCostCenterEntityMappings()
			' The last argument, 14, equals the number of field calls that follow. Adding a column
			' here means raising this count and giving the new field the next index, 14.
			AddElementMapping("CostCenterEntity", "NewDB", "Default", "CostCenter", 14)
			' This is the identity column. The database assigns its value on insert and the value
			' is read back with @@IDENTITY, so a value set on a new entity is not written. The type
			' is OleDbType.Integer, with precision 10 for an Int32.
			AddElementFieldMapping("CostCenterEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' NOT NULL Int32 column with precision 10, since the largest Int32, 2147483647, has
			' ten digits. Length and scale are 0, as for every Integer column in this file.
			AddElementFieldMapping("CostCenterEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			' The type is OleDbType.VarWChar, and 25 is the maximum length in characters. False
			' marks the column NOT NULL, so saving Nothing here fails at the database.
			AddElementFieldMapping("CostCenterEntity", "StrCostCenterId", "strCostCenterId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' True marks this column nullable, so an entity can be saved with Nothing here. It is
			' also VarWChar with a 100-character limit.
			AddElementFieldMapping("CostCenterEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
			AddElementFieldMapping("CostCenterEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' NOT NULL integer, so a value has to be set before save; the mapping itself puts no
			' bound on it beyond the Int32 range.
			AddElementFieldMapping("CostCenterEntity", "IntIndent", "intIndent", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 5)
			' Length 25 and VarWChar, like StrCostCenterId at index 2, so any value that fits
			' there fits here. Nullable, so a row can leave it empty.
			AddElementFieldMapping("CostCenterEntity", "StrParentCostCenterId", "strParentCostCenterId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' The type is OleDbType.Boolean, read as System.Boolean.
			AddElementFieldMapping("CostCenterEntity", "BlnMain", "blnMain", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 7)
			' Boolean columns in this file pass 2 in the length slot and 0 for precision. This one
			' is NOT NULL, so a value is required on save.
			AddElementFieldMapping("CostCenterEntity", "BlnActive", "blnActive", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 8)
			' The type is OleDbType.SmallInt with precision 5, read as Int16, so values run
			' from -32768 to 32767.
			AddElementFieldMapping("CostCenterEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 9)
			' The type is OleDbType.Date, read as System.DateTime. This column is NOT NULL, so
			' every save needs a date.
			AddElementFieldMapping("CostCenterEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
			' StrUserName, StrTerminalName and StrVer, together with SintRecVer and DtmDateEntered
			' before them, appear with the same types, lengths and NOT NULL flags at the end of
			' every method here except the CostCenterAllocation one.
			AddElementFieldMapping("CostCenterEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
			AddElementFieldMapping("CostCenterEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 12)
			' VarWChar with a 10-character limit, and NOT NULL, so an empty or short version
			' string is needed on every save.
			AddElementFieldMapping("CostCenterEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 13)
		End Sub
		''' <summary>
		''' Builds the CostCenterAllocation mapping with ten fields, indexes 0 to 9. Unlike the
		''' other five methods, it has no SintRecVer, DtmDateEntered, StrUserName, StrTerminalName
		''' or StrVer columns.
		''' </summary>
		Private Sub InitCostCenterAllocationEntityMappings()
			AddElementMapping("CostCenterAllocationEntity", "NewDB", "Default", "CostCenterAllocation", 10)
			' Same identity setup as CostCenterEntity.CntId: flagged True with "@@IDENTITY" as the
			' source of the new value.
			AddElementFieldMapping("CostCenterAllocationEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' StrEntityType and StrTransactionId are both NOT NULL VarWChar(40), so each
			' allocation row has to carry both strings.
			AddElementFieldMapping("CostCenterAllocationEntity", "StrEntityType", "strEntityType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			AddElementFieldMapping("CostCenterAllocationEntity", "StrTransactionId", "strTransactionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' The only nullable numeric column in this mapping: an allocation row may leave the
			' line number as Nothing.
			AddElementFieldMapping("CostCenterAllocationEntity", "IntTransactionLineNo", "intTransactionLineNo", True, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			' NOT NULL VarWChar(25), the same length as StrCostCenterId in the CostCenter mapping,
			' so any cost center id stored there fits here.
			AddElementFieldMapping("CostCenterAllocationEntity", "StrCostCenterId", "strCostCenterId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' Nullable, unlike StrCostCenterId above, so a row can carry a cost center with no
			' account value.
			AddElementFieldMapping("CostCenterAllocationEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' The type is OleDbType.Double with precision 15. The field is a System.Double rather
			' than Decimal, so sums carry binary rounding: 0.1 + 0.2 gives 0.30000000000000004.
			AddElementFieldMapping("CostCenterAllocationEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			' The type is OleDbType.UnsignedTinyInt, read as Byte, so only 0 to 255 fit.
			AddElementFieldMapping("CostCenterAllocationEntity", "IntAmountType", "intAmountType", False, CInt(OleDbType.UnsignedTinyInt), 0, 0, 3, False, "", Nothing, GetType(System.Byte), 7)
			' BlnVoid and BlnPosted are both NOT NULL booleans, so each new allocation row must
			' have both flags set before save.
			AddElementFieldMapping("CostCenterAllocationEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 8)
			AddElementFieldMapping("CostCenterAllocationEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
		End Sub
		''' <summary>
		''' Builds the CreditMemoPurpose mapping with twelve fields, indexes 0 to 11. It ends with
		''' the same five trailing columns as CostCenter.
		''' </summary>
		Private Sub InitCreditMemoPurposeEntityMappings()
			AddElementMapping("CreditMemoPurposeEntity", "NewDB", "Default", "CreditMemoPurpose", 12)
			AddElementFieldMapping("CreditMemoPurposeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			AddElementFieldMapping("CreditMemoPurposeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			' StrCreditMemoPurposeId and StrCreditMemoFor are both NOT NULL with a 25-character
			' limit.
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrCreditMemoPurposeId", "strCreditMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrCreditMemoFor", "strCreditMemoFor", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' Both description columns are nullable VarWChar(100), the same settings as the
			' descriptions in the CostCenter mapping.
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Nullable VarWChar(25), the same settings as StrAccountId in the allocation and
			' customer mappings.
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
			AddElementFieldMapping("CreditMemoPurposeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 7)
			AddElementFieldMapping("CreditMemoPurposeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 8)
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
			AddElementFieldMapping("CreditMemoPurposeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 11)
		End Sub
		''' <summary>
		''' Builds the Currency mapping with eighteen fields, indexes 0 to 17.
		''' </summary>
		Private Sub InitCurrencyEntityMappings()
			AddElementMapping("CurrencyEntity", "NewDB", "Default", "Currency", 18)
			AddElementFieldMapping("CurrencyEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' NOT NULL with a 3-character limit, so a 4-character code will not fit the column.
			AddElementFieldMapping("CurrencyEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Unlike the descriptions in the CostCenter and CreditMemoPurpose mappings, the
			' English one here is NOT NULL and only 20 characters long. The Arabic one below stays
			' nullable.
			AddElementFieldMapping("CurrencyEntity", "StrDescriptionEn", "strDescriptionEn", False, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(System.String), 2)
			AddElementFieldMapping("CurrencyEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(System.String), 3)
			' The three rate columns are NOT NULL Doubles with precision 15, matching the roughly
			' 15 significant decimal digits a Double keeps. A rate such as 3.6725 is stored as the
			' nearest binary value.
			AddElementFieldMapping("CurrencyEntity", "DblExchangeRate", "dblExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 4)
			AddElementFieldMapping("CurrencyEntity", "DblBuy", "dblBuy", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
			AddElementFieldMapping("CurrencyEntity", "DblSell", "dblSell", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			' Nullable date, so a currency row can be saved without one. The DtmDateEntered column
			' at index 14 is NOT NULL.
			AddElementFieldMapping("CurrencyEntity", "DtmDate", "dtmDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
			AddElementFieldMapping("CurrencyEntity", "StrSymbol", "strSymbol", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 8)
			' NOT NULL Int32 that holds the digit count as a plain number. Nothing in the mapping
			' limits it to a small range.
			AddElementFieldMapping("CurrencyEntity", "IntDecimalDigits", "intDecimalDigits", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 9)
			AddElementFieldMapping("CurrencyEntity", "StrMemo", "strMemo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
			' NOT NULL boolean. The mapping does not limit how many rows may have it set to True.
			AddElementFieldMapping("CurrencyEntity", "BlnLocalCurrency", "blnLocalCurrency", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 11)
			AddElementFieldMapping("CurrencyEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 12)
			AddElementFieldMapping("CurrencyEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 13)
			AddElementFieldMapping("CurrencyEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
			AddElementFieldMapping("CurrencyEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
			AddElementFieldMapping("CurrencyEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
			AddElementFieldMapping("CurrencyEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 17)
		End Sub
		''' <summary>
		''' Builds the Customer mapping, the widest here at thirty-three fields, indexes 0 to 32.
		''' </summary>
		Private Sub InitCustomerEntityMappings()
			AddElementMapping("CustomerEntity", "NewDB", "Default", "Customer", 33)
			AddElementFieldMapping("CustomerEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			AddElementFieldMapping("CustomerEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' The only NOT NULL name column in this mapping, limited to 255 characters. The Arabic
			' name and the contact name beside it are nullable.
			AddElementFieldMapping("CustomerEntity", "StrCompanyNameEn", "strCompanyNameEn", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 2)
			AddElementFieldMapping("CustomerEntity", "StrCompanyNameAr", "strCompanyNameAr", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 3)
			AddElementFieldMapping("CustomerEntity", "StrContactName", "strContactName", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 4)
			AddElementFieldMapping("CustomerEntity", "StrAddress", "strAddress", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Field name and column name are separate arguments, so the field is StrPobox while
			' the column keeps its spelling strPOBox.
			AddElementFieldMapping("CustomerEntity", "StrPobox", "strPOBox", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
			AddElementFieldMapping("CustomerEntity", "StrPostalCode", "strPostalCode", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
			AddElementFieldMapping("CustomerEntity", "StrCountry", "strCountry", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 8)
			AddElementFieldMapping("CustomerEntity", "StrJobTitle", "strJobTitle", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 9)
			AddElementFieldMapping("CustomerEntity", "StrDepartment", "strDepartment", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 10)
			AddElementFieldMapping("CustomerEntity", "StrTelephone", "strTelephone", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 11)
			AddElementFieldMapping("CustomerEntity", "StrFacsimile", "strFacsimile", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
			AddElementFieldMapping("CustomerEntity", "StrMobile", "strMobile", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
			AddElementFieldMapping("CustomerEntity", "StrPager", "strPager", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 14)
			' Nullable with a 50-character limit. A longer string will not fit the column.
			AddElementFieldMapping("CustomerEntity", "StrEmail", "strEmail", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
			AddElementFieldMapping("CustomerEntity", "StrWebPage", "strWebPage", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 16)
			AddElementFieldMapping("CustomerEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 17)
			' NOT NULL Int32, so every customer row needs a price level number.
			AddElementFieldMapping("CustomerEntity", "IntPriceLevel", "intPriceLevel", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 18)
			AddElementFieldMapping("CustomerEntity", "BlnCreditCustomer", "blnCreditCustomer", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 19)
			AddElementFieldMapping("CustomerEntity", "BlnBlackList", "blnBlackList", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
			AddElementFieldMapping("CustomerEntity", "BlnActive", "blnActive", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 21)
			AddElementFieldMapping("CustomerEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 22)
			AddElementFieldMapping("CustomerEntity", "StrWarehouseId", "strWarehouseId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 23)
			' The opening balance and its date are both nullable, so a customer can have neither.
			' The balance is a Double, with the same binary rounding as the other Double columns.
			AddElementFieldMapping("CustomerEntity", "DecOpeningBalance", "decOpeningBalance", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 24)
			AddElementFieldMapping("CustomerEntity", "DtmOpeningBalanceDate", "dtmOpeningBalanceDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 25)
			' BlnAllocated and DecAmountAllocated are both NOT NULL, unlike the opening balance
			' pair, so a new customer needs a flag and an amount, possibly 0.
			AddElementFieldMapping("CustomerEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 26)
			AddElementFieldMapping("CustomerEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 27)
			AddElementFieldMapping("CustomerEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 28)
			AddElementFieldMapping("CustomerEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 29)
			AddElementFieldMapping("CustomerEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 30)
			AddElementFieldMapping("CustomerEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 31)
			AddElementFieldMapping("CustomerEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 32)
		End Sub
		''' <summary>
		''' Builds the CustomerAssetSale mapping with thirty-one fields, indexes 0 to 30.
		''' </summary>
		Private Sub InitCustomerAssetSaleEntityMappings()
			AddElementMapping("CustomerAssetSaleEntity", "NewDB", "Default", "CustomerAssetSale", 31)
			AddElementFieldMapping("CustomerAssetSaleEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrCustomerAssetSaleId", "strCustomerAssetSaleId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' Two NOT NULL booleans, each set on every save. StrCashAccountId after them is
			' nullable, so a row can have either flag set with no account.
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnPaidFullInCash", "blnPaidFullInCash", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 2)
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnDepositToCashAccount", "blnDepositToCashAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 3)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' NOT NULL here, while the Currency mapping's DtmDate is nullable.
			AddElementFieldMapping("CustomerAssetSaleEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
			' As with StrPobox, the field name StrLpono differs in case from the column strLPONo
			' passed beside it.
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrLpono", "strLPONo", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(System.String), 6)
			' NOT NULL VarWChar(40), the same settings as StrCustomerId in the Customer mapping,
			' so any customer id stored there fits here.
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 7)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrDeliverTo", "strDeliverTo", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 8)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 10)
			' NOT NULL here, while the Customer mapping's StrWarehouseId of the same length 40 is
			' nullable.
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 12)
			' NOT NULL Double, so a discount must be set, even if only 0.
			AddElementFieldMapping("CustomerAssetSaleEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 13)
			' NOT NULL Int32. A new row needs a value here, such as 0, before save.
			AddElementFieldMapping("CustomerAssetSaleEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 14)
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
			' Nullable, while BlnPosted at index 15 is NOT NULL, so the flag can be saved without
			' a posting date.
			AddElementFieldMapping("CustomerAssetSaleEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 17)
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnPickingListComplete", "blnPickingListComplete", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
			AddElementFieldMapping("CustomerAssetSaleEntity", "DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
			' Same NOT NULL pair as BlnAllocated and DecAmountAllocated in the Customer mapping.
			AddElementFieldMapping("CustomerAssetSaleEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 21)
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 22)
			' Nullable, while BlnDeposited at index 22 is NOT NULL, so the deposit flag does not
			' require an id here.
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 23)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrSalesEmployeeId", "strSalesEmployeeId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 24)
			' NOT NULL boolean, like BlnVoid in the allocation mapping.
			AddElementFieldMapping("CustomerAssetSaleEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 25)
			AddElementFieldMapping("CustomerAssetSaleEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 26)
			AddElementFieldMapping("CustomerAssetSaleEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 27)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 28)
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 29)
			' Index 30 is the last, one less than the 31 passed to AddElementMapping for this
			' entity.
			AddElementFieldMapping("CustomerAssetSaleEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 30)
		End Sub
	End Class
End Namespace
