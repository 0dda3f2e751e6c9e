Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System

Namespace HelperClasses

	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase

		''' <summary>
		''' Each entry gives the column name, nullability, OleDbType, maximum length, scale,
		''' precision, identity flag, identity source, type converter, .NET type and field index.
		''' The type codes used here are OleDbType values: SmallInt, Integer, Double, Date, Boolean
		''' and VarWChar. Editing a size or nullability here only changes what the
		''' ORM assumes about the table, not the table itself.
		''' </summary>
		Private Sub InitJournalDetailEntityMappings()
			' The last argument is the field count. It must equal the number of field mappings
			' that follow, whose last argument is a field index running from 0 with no gaps. Here
			' that is 10 mappings, indexed 0 to 9.
			Me.AddElementMapping("JournalDetailEntity", "NewDB", "Default", "JournalDetail", 10)
			' Only cntId is flagged as identity in each table. The database assigns it on insert,
			' and the ORM reads it back with SELECT @@IDENTITY. In Access that returns the last
			' value generated on the same connection.
			Me.AddElementFieldMapping("JournalDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' No type converter is given anywhere in this class. Each .NET type must therefore be
			' the one the provider returns for the column type: Integer for Integer, Short for
			' SmallInt, Double for Double, DateTime for Date, Boolean for Boolean and String for
			' VarWChar.
			Me.AddElementFieldMapping("JournalDetailEntity", "StrJournalId", "strJournalId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' strJournalId above is 40 characters wide, the same width as strGeneralLedgerId in
			' the payment mapping. intLineNo is a required Integer, so every journal line row must
			' supply a line number.
			Me.AddElementFieldMapping("JournalDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			' Account ids are 25 characters here and in the miscellaneous expense and income
			' mappings, so widen them together.
			Me.AddElementFieldMapping("JournalDetailEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 3)
			' intSort is a required Integer kept apart from intLineNo, so each journal line
			' carries both a line number and a sort value. The payment detail mapping has the same
			' pair.
			Me.AddElementFieldMapping("JournalDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 4)
			' Numeric columns carry precision instead of length: 10 for Integer, 5 for SmallInt
			' and 15 for Double. Date columns carry neither.
			Me.AddElementFieldMapping("JournalDetailEntity", "DecDebit", "decDebit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
			' The name begins with dec, but the column is mapped as OleDbType.Double with .NET
			' Double, so values are binary floating point. For example, 0.1 plus 0.2 gives
			' 0.30000000000000004 rather than exactly 0.3, and totals of debits and credits
			' compared for equality see that difference.
			Me.AddElementFieldMapping("JournalDetailEntity", "DecCredit", "decCredit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
			' The two rate columns repeat the debit and credit pair with the same Double type and
			' precision 15. None of the four amount columns is nullable, so each journal line row
			' must supply all four.
			Me.AddElementFieldMapping("JournalDetailEntity", "DecDebitRate", "decDebitRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			Me.AddElementFieldMapping("JournalDetailEntity", "DecCreditRate", "decCreditRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			' strDetail is required at 255 characters here and in the payment detail mapping. A
			' longer string exceeds the size this mapping declares for the column.
			Me.AddElementFieldMapping("JournalDetailEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 9)
		End Sub
		''' <summary>
		''' Maps the Location table with an identity key, a 25-character location id, two optional
		''' description columns, intIndent and an optional parent id. The audit columns follow at
		''' indexes 6 to 10.
		''' </summary>
		Private Sub InitLocationEntityMappings()
			' 11 fields, indexed 0 to 10.
			Me.AddElementMapping("LocationEntity", "NewDB", "Default", "Location", 11)
			' As in every method here, cntId is the Integer field at index 0 with precision 10 and
			' not nullable. It is the only field passed True for the identity flag.
			Me.AddElementFieldMapping("LocationEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' The location id is required and 25 characters wide, the same width as
			' strParentLocationId below. Any stored location id therefore fits in the parent
			' column of another row.
			Me.AddElementFieldMapping("LocationEntity", "StrLocationId", "strLocationId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 1)
			' strDescriptionEn and strDescriptionAr are both nullable at 100 characters, the same
			' as in the expense and income mappings. The Log mapping gives its pair 255.
			Me.AddElementFieldMapping("LocationEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 2)
			Me.AddElementFieldMapping("LocationEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 3)
			' intIndent is required, so a location row needs a value here even when it has no
			' parent.
			Me.AddElementFieldMapping("LocationEntity", "IntIndent", "intIndent", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 4)
			' Nullable, so a location can be stored with no parent. Its 25 characters match
			' strLocationId.
			Me.AddElementFieldMapping("LocationEntity", "StrParentLocationId", "strParentLocationId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 5)
			' sintRecVer, dtmDateEntered, strUserName, strTerminalName and strVer repeat with the
			' same types and sizes across these tables, so keep them in step. The Log mapping has
			' no sintRecVer.
			Me.AddElementFieldMapping("LocationEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 6)
			' Date columns pass 0 for length, scale and precision and map to DateTime.
			' dtmDateEntered is not nullable in every mapping that has it, so each insert into
			' those tables must supply a date.
			Me.AddElementFieldMapping("LocationEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 7)
			' The JournalDetail and payment detail mappings carry none of these audit columns.
			' Only the header-style tables record user, terminal and version.
			Me.AddElementFieldMapping("LocationEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 8)
			Me.AddElementFieldMapping("LocationEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
			' strVer closes the mapping at index 10, so the count of 11 passed to
			' AddElementMapping is the last index plus one. Inserting a field after index 5 would
			' shift indexes 6 to 10 up to 7 to 11 and make the count 12.
			Me.AddElementFieldMapping("LocationEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 10)
		End Sub
		''' <summary>
		''' Maps the Log table with nine fields: identity, two descriptions, action and entity type
		''' text, then date, user, terminal and version. Because there is no sintRecVer, its audit
		''' block spans indexes 5 to 8 instead of 6 to 10 as in Location.
		''' </summary>
		Private Sub InitLogEntityMappings()
			' 9 fields, indexed 0 to 8.
			Me.AddElementMapping("LogEntity", "NewDB", "Default", "Log", 9)
			Me.AddElementFieldMapping("LogEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' The Log descriptions are nullable and 255 characters wide, wider than the 100 used
			' for the same column names in Location, expense and income. Text copied from a log
			' row into those tables can therefore exceed their declared size.
			Me.AddElementFieldMapping("LogEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 1)
			Me.AddElementFieldMapping("LogEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 2)
			' strActionType and strEntityType are both nullable at 75 characters. No other mapping
			' in this class uses that width.
			Me.AddElementFieldMapping("LogEntity", "StrActionType", "strActionType", True, CInt(OleDbType.VarWChar), 75, 0, 0, False, "", Nothing, GetType(String), 3)
			Me.AddElementFieldMapping("LogEntity", "StrEntityType", "strEntityType", True, CInt(OleDbType.VarWChar), 75, 0, 0, False, "", Nothing, GetType(String), 4)
			' dtmDateEntered sits at index 5 here but at index 7 in Location. Code that addresses
			' audit fields by index cannot assume the same position across tables.
			Me.AddElementFieldMapping("LogEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 5)
			Me.AddElementFieldMapping("LogEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 6)
			Me.AddElementFieldMapping("LogEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 7)
			Me.AddElementFieldMapping("LogEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 8)
		End Sub
		''' <summary>
		''' Maps the Manufacturer table with 20 fields. Contact and address columns lie between the
		''' abbreviation at index 4 and the audit block, which starts with sintRecVer at index 15.
		''' </summary>
		Private Sub InitManufacturerEntityMappings()
			' 20 fields, indexed 0 to 19.
			Me.AddElementMapping("ManufacturerEntity", "NewDB", "Default", "Manufacturer", 20)
			Me.AddElementFieldMapping("ManufacturerEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' Unlike the two detail mappings, this mapping puts intSort before the id, at index 1.
			' Each field's index is fixed by the last argument, not by what the column holds.
			Me.AddElementFieldMapping("ManufacturerEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			' strManufacturerId is required and 40 characters wide, wider than the 25 used for
			' location, expense and income ids.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrManufacturerId", "strManufacturerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 2)
			' The name is required at 150 characters, the widest column in this mapping apart from
			' strNotes.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrManufacturerName", "strManufacturerName", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 3)
			' Limited to three characters and not nullable, so every manufacturer row needs an
			' abbreviation that fits.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrManufacturerAbbreviation", "strManufacturerAbbreviation", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 4)
			' Every contact, address and phone column from index 5 to 14 is nullable. A
			' manufacturer can therefore be saved with only its id, name, abbreviation, sort value
			' and audit columns filled.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrContactName", "strContactName", True, CInt(OleDbType.VarWChar), 35, 0, 0, False, "", Nothing, GetType(String), 5)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrAddress", "strAddress", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 6)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrCounty", "strCounty", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 7)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrCity", "strCity", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 8)
			' strState holds at most 5 characters and strZip 12. Longer values exceed the declared
			' sizes even though both columns are nullable.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrState", "strState", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrZip", "strZip", True, CInt(OleDbType.VarWChar), 12, 0, 0, False, "", Nothing, GetType(String), 10)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrCountry", "strCountry", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 11)
			' Both phone columns share the 25-character width used by county, city and country.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrPhone1", "strPhone1", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 12)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrPhone2", "strPhone2", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 13)
			' strNotes is nullable at 255 characters, the widest VarWChar size anywhere in this
			' class.
			Me.AddElementFieldMapping("ManufacturerEntity", "StrNotes", "strNotes", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 14)
			' sintRecVer maps SmallInt to Short with precision 5, so it can hold only -32768 to
			' 32767.
			Me.AddElementFieldMapping("ManufacturerEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 15)
			Me.AddElementFieldMapping("ManufacturerEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 16)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 17)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 18)
			Me.AddElementFieldMapping("ManufacturerEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 19)
		End Sub
		''' <summary>
		''' Maps the MiscellaneousExpense table with an identity key, a required fiscal year, a
		''' 25-character expense id, two nullable descriptions and a nullable account id. The audit
		''' block follows at indexes 6 to 10.
		''' </summary>
		Private Sub InitMiscellaneousExpenseEntityMappings()
			' 11 fields, indexed 0 to 10. The income mapping below has the same shape.
			Me.AddElementMapping("MiscellaneousExpenseEntity", "NewDB", "Default", "MiscellaneousExpense", 11)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' intFiscalYear is a required Integer at index 1, ahead of the id. The income mapping
			' keeps it at the same index.
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrMiscellaneousExpenseId", "strMiscellaneousExpenseId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 2)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 3)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 4)
			' strAccountId is nullable here, so an expense can be stored without an account.
			' JournalDetail declares the same 25-character column as required.
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 5)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 6)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 7)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 8)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("MiscellaneousExpenseEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 10)
		End Sub
		''' <summary>
		''' Maps MiscellaneousIncome with 11 fields that match the expense mapping in type, size,
		''' nullability and index. The only differences are the entity name, the table name and the
		''' id column at index 2.
		''' </summary>
		Private Sub InitMiscellaneousIncomeEntityMappings()
			Me.AddElementMapping("MiscellaneousIncomeEntity", "NewDB", "Default", "MiscellaneousIncome", 11)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			' Index 2 holds strMiscellaneousIncomeId in place of the expense id, with the same
			' required, 25-character settings.
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrMiscellaneousIncomeId", "strMiscellaneousIncomeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 2)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 3)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 4)
			' As in the expense mapping, strAccountId is nullable, so an income entry may have no
			' account.
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 5)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 6)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 7)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 8)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("MiscellaneousIncomeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 10)
		End Sub
		''' <summary>
		''' Maps MiscellaneousPayment with 28 fields. These are header, currency and amount columns,
		''' optional payee, cheque and account columns, remarks, then posting, reconciliation,
		''' allocation and void columns, with the audit block at indexes 23 to 27.
		''' </summary>
		Private Sub InitMiscellaneousPaymentEntityMappings()
			' 28 fields, indexed 0 to 27.
			Me.AddElementMapping("MiscellaneousPaymentEntity", "NewDB", "Default", "MiscellaneousPayment", 28)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' 40 characters, the same size as strMiscellaneousPaymentId in the detail mapping, so
			' any header id fits on its detail lines.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrMiscellaneousPaymentId", "strMiscellaneousPaymentId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' intPaymentTypeId and dtmDate are both required, so every payment row carries a type
			' value and a date.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
			' Limited to three characters.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 4)
			' decExchangeRate, decAmountRate and decAmount are required Double columns with
			' precision 15. Like the other amounts in this class, they hold floating-point values
			' rather than exact decimals.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			' strPayeeId is nullable at 25 characters, the width used for ids in Location, expense
			' and income.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrPayeeId", "strPayeeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 8)
			' The payee, cheque, bank and cash account columns are all nullable. Only the id,
			' payment type, date, currency, rates, amounts and the flag columns are required by
			' this mapping.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrChequeId", "strChequeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 9)
			' strChequeNo is 50 characters, twice the 25 of strChequeId. dtmChequeDate and
			' dtmPostedDate are the only nullable Date columns in this class.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 10)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 11)
			' The bank and cash account ids are both nullable at 25 characters, so this mapping
			' requires neither one.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 12)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 13)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 14)
			' All four flag columns in this mapping pass 2 as the length and 0 for precision, map
			' to .NET Boolean and are not nullable. A new flag added here would match them only
			' with the same settings.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 15)
			' blnPosted is not nullable but dtmPostedDate is, so a payment that is not posted can
			' carry no posted date. The same holds for the general ledger id below.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 16)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 17)
			' Two flags are each followed by a required Double: blnReconciled pairs with
			' decAmountReconciled at 19, and blnAllocated pairs with decAmountAllocated at 21.
			' blnVoid at 22 has no amount.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 18)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 19)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 20)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 21)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 22)
			' sintRecVer starts the audit block at index 23, and strVer at 27 makes the field
			' count 28.
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 23)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 24)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 25)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 26)
			Me.AddElementFieldMapping("MiscellaneousPaymentEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 27)
		End Sub
		''' <summary>
		''' Maps MiscellaneousPaymentDetail with 8 fields and no audit columns. Each line carries a
		''' payment id, an expense id, a line number, a sort value, detail text and two amounts.
		''' </summary>
		Private Sub InitMiscellaneousPaymentDetailEntityMappings()
			' 8 fields, indexed 0 to 7.
			Me.AddElementMapping("MiscellaneousPaymentDetailEntity", "NewDB", "Default", "MiscellaneousPaymentDetail", 8)
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' Same 40-character size as strMiscellaneousPaymentId in the payment mapping.
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "StrMiscellaneousPaymentId", "strMiscellaneousPaymentId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' intLineNo and intSort are required here and sit at indexes 2 and 4, the same indexes
			' they hold in the journal detail mapping.
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			' Same 25-character size as strMiscellaneousExpenseId in the expense mapping.
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "StrMiscellaneousExpenseId", "strMiscellaneousExpenseId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 3)
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 4)
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 5)
			' decAmount is at index 6 and decAmountRate at 7, the reverse of the payment mapping,
			' where decAmountRate is 6 and decAmount 7. Index-based access must use each mapping's
			' own numbers.
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
			Me.AddElementFieldMapping("MiscellaneousPaymentDetailEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
		End Sub

	End Class

End Namespace
