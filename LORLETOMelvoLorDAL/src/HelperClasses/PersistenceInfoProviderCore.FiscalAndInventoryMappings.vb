Imports System
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' Registers EmployeeSalaryDetailEntity against the EmployeeSalaryDetail table in the NewDB
		''' catalog and Default schema. The element comes first with its field count, then one call
		''' per column in index order. Every call repeats the same entity string, so renaming the
		''' entity means changing all 23 calls together.
		''' </summary>
		Private Sub InitEmployeeSalaryDetailEntityMappings()
			' The last argument, 22, is the field count. It must equal the number of field
			' mappings below, whose indexes run 0 through 21, so adding or removing a column means
			' updating both.
			AddElementMapping("EmployeeSalaryDetailEntity", "NewDB", "Default", "EmployeeSalaryDetail", 22)
			' This field is flagged as identity, so its value is not sent on insert. It is read
			' back with @@IDENTITY, which returns the last identity generated on the same
			' connection.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' The fourth argument, False, marks a required column. Columns flagged True, such as
			' the cheque fields below, may hold null.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrEmployeeSalaryId", "strEmployeeSalaryId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' strEmployeeId is required and 40 wide, the same as strEmployeeSalaryId just above,
			' so a detail row cannot be stored without an employee id.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrEmployeeId", "strEmployeeId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 2)
			' Integer columns use precision 10 because the largest Integer, 2147483647, has ten
			' digits.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
			' The currency column is only 3 characters wide here, in GeneralLedger and in Journal.
			' A longer currency id will not fit any of them, so the three widths should change
			' together.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 4)
			' Double columns use precision 15, the number of significant decimal digits a Double
			' holds reliably.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
			' Salary, additions, deductions, amount rate and amount are stored as separate
			' required Doubles. The mapping does not compute one from the others or check that
			' they agree, so whatever the entity holds for each is what gets written.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecSalary", "decSalary", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecAdditions", "decAdditions", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecDeductions", "decDeductions", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 9)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 10)
			' The cheque, bank and cash account fields are nullable, so a detail row can be saved
			' without them. The account id length, 25, matches StrAccountId in GeneralLedger.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrChequeId", "strChequeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 11)
			' The cheque number column is 50 wide, twice the 25 allowed for strChequeId above. A
			' value that fits strChequeNo may therefore not fit strChequeId.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 12)
			' GetType(DateTime) here and GetType(Date) in the sale mappings name the same .NET
			' type, because Date is Visual Basic's alias for System.DateTime. The two files
			' therefore agree on date fields.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 13)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 14)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 15)
			' Remarks are capped at 255 characters, the same cap used for strRemarks in the sale
			' tables, for the references in Journal and FiscalYearClose, and for the InventoryItem
			' descriptions.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 16)
			' The reconciled and allocated flags each sit next to a required amount, but nothing
			' in the mapping ties a flag to its amount. Code that sets one must keep the other
			' consistent itself.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 17)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 18)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 19)
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 20)
			' blnReceived is a required flag with no amount column beside it, unlike the
			' reconciled and allocated pairs above.
			AddElementFieldMapping("EmployeeSalaryDetailEntity", "BlnReceived", "blnReceived", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 21)
		End Sub
		''' <summary>
		''' Maps FinalAccountEntity to FinalAccount with three columns: a required integer id and
		''' two optional 40-character names.
		''' </summary>
		Private Sub InitFinalAccountEntityMappings()
			' This table has three fields, indexes 0 to 2. The id is not an identity, so its value
			' has to be supplied.
			AddElementMapping("FinalAccountEntity", "NewDB", "Default", "FinalAccount", 3)
			AddElementFieldMapping("FinalAccountEntity", "IntFinalAccountId", "intFinalAccountId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 0)
			' Both name columns are nullable, so a final account row can exist with only its id.
			' Readers must cope with either name being missing.
			AddElementFieldMapping("FinalAccountEntity", "StrFinalAccountEn", "strFinalAccountEn", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("FinalAccountEntity", "StrFinalAccountAr", "strFinalAccountAr", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 2)
		End Sub
		''' <summary>
		''' Maps FiscalPeriodEntity to FiscalPeriod. Each row holds a year number, a period number,
		''' a required date range and an open flag.
		''' </summary>
		Private Sub InitFiscalPeriodEntityMappings()
			' This table has no identity column. IntFiscalYear and IntFiscalPeriod are both
			' required, and the count of 5 matches indexes 0 to 4.
			AddElementMapping("FiscalPeriodEntity", "NewDB", "Default", "FiscalPeriod", 5)
			' intFiscalYear is an Integer here, as it is in FiscalYear, FiscalYearClose,
			' DebitMemoPurpose and DefaultAccount, so a year value moves between those tables
			' without conversion.
			AddElementFieldMapping("FiscalPeriodEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 0)
			AddElementFieldMapping("FiscalPeriodEntity", "IntFiscalPeriod", "intFiscalPeriod", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			' Start and end dates are both required, but the mapping fixes only type and
			' nullability. It does not check that the start comes before the end, or that the
			' periods of one year do not overlap.
			AddElementFieldMapping("FiscalPeriodEntity", "DtmStartDate", "dtmStartDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("FiscalPeriodEntity", "DtmEndDate", "dtmEndDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
			' blnOpen is required, so every period is stored as either open or not, with no
			' unknown state.
			AddElementFieldMapping("FiscalPeriodEntity", "BlnOpen", "blnOpen", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 4)
		End Sub
		''' <summary>
		''' Maps FiscalYearEntity to FiscalYear: a year number supplied by the caller, followed by
		''' four optional dates.
		''' </summary>
		Private Sub InitFiscalYearEntityMappings()
			' Five fields, indexes 0 to 4. The count here and the last index below must change
			' together.
			AddElementMapping("FiscalYearEntity", "NewDB", "Default", "FiscalYear", 5)
			' The year number sits at index 0 and is not an identity, so the entity must carry the
			' year itself. It is the only column in this table that cannot be null.
			AddElementFieldMapping("FiscalYearEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 0)
			' Every date in this table is nullable, whereas FiscalPeriod requires its start and
			' end dates. A year row can therefore be stored with its dates unset.
			AddElementFieldMapping("FiscalYearEntity", "DtmStartDate", "dtmStartDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 1)
			AddElementFieldMapping("FiscalYearEntity", "DtmEndDate", "dtmEndDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			' The open and close dates are nullable as well, so a year row can record a start and
			' end date but no open or close date.
			AddElementFieldMapping("FiscalYearEntity", "DtmOpenDate", "dtmOpenDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
			AddElementFieldMapping("FiscalYearEntity", "DtmCloseDate", "dtmCloseDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 4)
		End Sub
		''' <summary>
		''' Maps FiscalYearCloseEntity to FiscalYearClose. It pairs a year, a date and a nullable
		''' reference with the posting state and the shared audit columns.
		''' </summary>
		Private Sub InitFiscalYearCloseEntityMappings()
			' 12 fields, indexes 0 to 11.
			AddElementMapping("FiscalYearCloseEntity", "NewDB", "Default", "FiscalYearClose", 12)
			' Unlike the CntId columns of the other tables, this one is neither an identity nor
			' nullable, so a value has to be assigned before the entity is saved.
			AddElementFieldMapping("FiscalYearCloseEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 0)
			AddElementFieldMapping("FiscalYearCloseEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			AddElementFieldMapping("FiscalYearCloseEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("FiscalYearCloseEntity", "StrReference", "strReference", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 3)
			' blnPosted is required while dtmPostedDate, the next field, may be null. A closing
			' row can therefore be marked either way with no posting date stored.
			AddElementFieldMapping("FiscalYearCloseEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 4)
			AddElementFieldMapping("FiscalYearCloseEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 5)
			' StrGeneralLedgerId is nullable and sized 40, the same as
			' GeneralLedger.StrGeneralLedgerId, so a close record can be stored without a ledger
			' id.
			AddElementFieldMapping("FiscalYearCloseEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 6)
			' A Short with precision 5 holds at most 32767, so the value in this column cannot
			' exceed that.
			AddElementFieldMapping("FiscalYearCloseEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 7)
			' dtmDateEntered, strUserName, strTerminalName and strVer are all required, so every
			' save must fill them, within widths of 50, 50 and 10 for the three strings.
			AddElementFieldMapping("FiscalYearCloseEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 8)
			AddElementFieldMapping("FiscalYearCloseEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("FiscalYearCloseEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 10)
			AddElementFieldMapping("FiscalYearCloseEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 11)
		End Sub
		''' <summary>
		''' Maps GeneralLedgerEntity to GeneralLedger. Each row carries a transaction id and type, a
		''' currency and rate, an account, debit and credit figures, and three long text fields.
		''' </summary>
		Private Sub InitGeneralLedgerEntityMappings()
			' This table has 22 fields, indexes 0 through 21. Its last five columns are the same
			' record-version and audit set used by FiscalYearClose, InventoryItem and Journal.
			AddElementMapping("GeneralLedgerEntity", "NewDB", "Default", "GeneralLedger", 22)
			' cntId is an identity here, as it is in EmployeeSalaryDetail, InventoryItem,
			' InventoryStock and Journal, but not in FiscalYearClose.
			AddElementFieldMapping("GeneralLedgerEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' strGeneralLedgerId is required here, while FiscalYearClose and Journal hold a column
			' of the same name and width as nullable.
			AddElementFieldMapping("GeneralLedgerEntity", "StrGeneralLedgerId", "strGeneralLedgerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("GeneralLedgerEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			' Both dates are required here. The column is named dtmPostDate, whereas Journal and
			' FiscalYearClose use dtmPostedDate and allow null, so a query written against one
			' table's column name does not carry over to the others.
			AddElementFieldMapping("GeneralLedgerEntity", "DtmPostDate", "dtmPostDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
			AddElementFieldMapping("GeneralLedgerEntity", "StrTransactionId", "strTransactionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("GeneralLedgerEntity", "StrTransactionType", "strTransactionType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("GeneralLedgerEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 6)
			AddElementFieldMapping("GeneralLedgerEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			' strAccountId is required here, though it is nullable in DefaultAccount and
			' DebitMemoPurpose, so every ledger row names an account of at most 25 characters.
			AddElementFieldMapping("GeneralLedgerEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 8)
			' Debit and credit are each stored twice, as a rate figure and a plain figure, and all
			' four are required Doubles. The mapping does not derive one from another or check
			' that debits equal credits.
			AddElementFieldMapping("GeneralLedgerEntity", "DecDebitRate", "decDebitRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 9)
			AddElementFieldMapping("GeneralLedgerEntity", "DecCreditRate", "decCreditRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 10)
			AddElementFieldMapping("GeneralLedgerEntity", "DecDebit", "decDebit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 11)
			AddElementFieldMapping("GeneralLedgerEntity", "DecCredit", "decCredit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			' The length 536870911 is 2^29 − 1, and the type code differs from the other string
			' columns. These three text fields therefore have no practical length limit, unlike
			' the 255 cap on references elsewhere.
			AddElementFieldMapping("GeneralLedgerEntity", "StrReference", "strReference", False, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(String), 13)
			' strDescriptionEn is required but strDescriptionAr may be null, the same split as in
			' DebitMemoPurpose.
			AddElementFieldMapping("GeneralLedgerEntity", "StrDescriptionEn", "strDescriptionEn", False, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(String), 14)
			AddElementFieldMapping("GeneralLedgerEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(String), 15)
			' This flag is named blnUnposted, unlike the blnPosted columns in Journal and
			' FiscalYearClose, so a filter written for one table's column does not carry over to
			' this one.
			AddElementFieldMapping("GeneralLedgerEntity", "BlnUnposted", "blnUnposted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 16)
			AddElementFieldMapping("GeneralLedgerEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 17)
			AddElementFieldMapping("GeneralLedgerEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 18)
			AddElementFieldMapping("GeneralLedgerEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 19)
			AddElementFieldMapping("GeneralLedgerEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 20)
			AddElementFieldMapping("GeneralLedgerEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 21)
		End Sub
		''' <summary>
		''' Maps InventoryItemEntity to InventoryItem: a product id, optional descriptive text,
		''' required price and quantity figures, four required flags and the audit columns.
		''' </summary>
		Private Sub InitInventoryItemEntityMappings()
			' This table has 25 fields, indexes 0 through 24.
			AddElementMapping("InventoryItemEntity", "NewDB", "Default", "InventoryItem", 25)
			AddElementFieldMapping("InventoryItemEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' StrProductId is 25 characters here and in InventoryStock, so both tables accept the
			' same product ids.
			AddElementFieldMapping("InventoryItemEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 1)
			' The descriptions, short code, manufacturer, category and unit are all nullable.
			' Among the text columns before the audit set, only strProductId is required.
			AddElementFieldMapping("InventoryItemEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 2)
			AddElementFieldMapping("InventoryItemEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("InventoryItemEntity", "StrShortCode", "strShortCode", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 4)
			AddElementFieldMapping("InventoryItemEntity", "StrManufacturerId", "strManufacturerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 5)
			AddElementFieldMapping("InventoryItemEntity", "StrProductCategory", "strProductCategory", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 6)
			AddElementFieldMapping("InventoryItemEntity", "StrUnitOfMeasurement", "strUnitOfMeasurement", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 7)
			' Both cost prices, the two price levels, the maximum discount and the three
			' quantities are required Doubles, so a new item needs every one of them set, 0
			' included, before saving.
			AddElementFieldMapping("InventoryItemEntity", "DecLastCostPrice", "decLastCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			AddElementFieldMapping("InventoryItemEntity", "DecAverageCostPrice", "decAverageCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 9)
			AddElementFieldMapping("InventoryItemEntity", "DecPriceLevel1", "decPriceLevel1", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 10)
			AddElementFieldMapping("InventoryItemEntity", "DecPriceLevel2", "decPriceLevel2", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 11)
			AddElementFieldMapping("InventoryItemEntity", "DecMaximumDiscount", "decMaximumDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			AddElementFieldMapping("InventoryItemEntity", "DecQuantityOnHand", "decQuantityOnHand", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 13)
			AddElementFieldMapping("InventoryItemEntity", "DecReorderQuantity", "decReorderQuantity", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 14)
			AddElementFieldMapping("InventoryItemEntity", "DecQuantityOnOrder", "decQuantityOnOrder", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 15)
			' The four item flags are required Booleans. Nothing in the mapping links
			' blnNonStockItem to the quantity columns, so a non-stock item still stores quantity
			' values.
			AddElementFieldMapping("InventoryItemEntity", "BlnActive", "blnActive", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 16)
			AddElementFieldMapping("InventoryItemEntity", "BlnNonStockItem", "blnNonStockItem", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 17)
			AddElementFieldMapping("InventoryItemEntity", "BlnTrackSerials", "blnTrackSerials", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 18)
			' The column is spelled blnTrackLOT while the field is BlnTrackLot. The mapping uses
			' the column name exactly as written, so it has to keep matching the table rather than
			' the field name.
			AddElementFieldMapping("InventoryItemEntity", "BlnTrackLot", "blnTrackLOT", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 19)
			AddElementFieldMapping("InventoryItemEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 20)
			AddElementFieldMapping("InventoryItemEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 21)
			AddElementFieldMapping("InventoryItemEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 22)
			AddElementFieldMapping("InventoryItemEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 23)
			AddElementFieldMapping("InventoryItemEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 24)
		End Sub
		''' <summary>
		''' Maps InventoryStockEntity to InventoryStock, a quantity recorded against a warehouse id
		''' and a product id.
		''' </summary>
		Private Sub InitInventoryStockEntityMappings()
			' This table has four fields: the identity id, warehouse, product and quantity.
			AddElementMapping("InventoryStockEntity", "NewDB", "Default", "InventoryStock", 4)
			AddElementFieldMapping("InventoryStockEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' strWarehouseId is 40 wide, as in CustomerSale, so a warehouse id that is valid there
			' also fits here.
			AddElementFieldMapping("InventoryStockEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("InventoryStockEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 2)
			' Quantity is a Double, like decQuantityOnHand in InventoryItem and decQty in
			' CustomerSaleDetail, so fractional quantities can be stored. This table has no
			' record-version or audit columns.
			AddElementFieldMapping("InventoryStockEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 3)
		End Sub
		''' <summary>
		''' Maps JournalEntity to Journal: a document id, a date, a currency and rate, a reference,
		''' a line counter, posting and void state, and the audit columns.
		''' </summary>
		Private Sub InitJournalEntityMappings()
			' This table has 16 fields, indexes 0 through 15.
			AddElementMapping("JournalEntity", "NewDB", "Default", "Journal", 16)
			AddElementFieldMapping("JournalEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			AddElementFieldMapping("JournalEntity", "StrJournalId", "strJournalId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			AddElementFieldMapping("JournalEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
			AddElementFieldMapping("JournalEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 3)
			AddElementFieldMapping("JournalEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 4)
			' References are capped at 255 characters here, while GeneralLedger stores them with
			' no practical limit, so a longer ledger reference will not fit in this column.
			AddElementFieldMapping("JournalEntity", "StrReference", "strReference", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 5)
			' intMaxLineNoDetail is a required Integer, mapped exactly as in CustomerSale.
			AddElementFieldMapping("JournalEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 6)
			' blnPosted and blnVoid are required flags, but dtmPostedDate and strGeneralLedgerId
			' may be null. The mapping alone does not force a posted journal to carry a posting
			' date or a ledger id.
			AddElementFieldMapping("JournalEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 7)
			AddElementFieldMapping("JournalEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 8)
			' strGeneralLedgerId is 40 wide, matching GeneralLedger.strGeneralLedgerId, so any
			' ledger id fits here.
			AddElementFieldMapping("JournalEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 9)
			AddElementFieldMapping("JournalEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 10)
			' sintRecVer and the four audit columns after it repeat the set that closes
			' GeneralLedger, InventoryItem and FiscalYearClose, with the same types, widths and
			' required flags.
			AddElementFieldMapping("JournalEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 11)
			AddElementFieldMapping("JournalEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 12)
			AddElementFieldMapping("JournalEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 13)
			AddElementFieldMapping("JournalEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 14)
			AddElementFieldMapping("JournalEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 15)
		End Sub

	End Class
End Namespace
