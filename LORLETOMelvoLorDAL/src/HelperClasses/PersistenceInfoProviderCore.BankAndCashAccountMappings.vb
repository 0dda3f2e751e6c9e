' Registers with the LLBLGen persistence base class how eight entities map onto tables in an
' Access database reached through OleDb. Each Init routine first calls AddElementMapping with the
' entity name, catalog "NewDB", schema "Default", table name and field count. It then calls
' AddElementFieldMapping once per field, passing the field and column names, the column's type and
' size values, the identity settings, the .NET type and the field's zero-based index. In every
' routine here, the field count equals the number of field mappings that follow, and the indexes
' run from 0 to that count minus 1 with no gaps. The routines keep no state of their own; all they
' register is stored by the inherited base class.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace HelperClasses
    Partial Friend Class PersistenceInfoProviderCore
        Inherits PersistenceInfoProviderBase

#Region "Class Member Declarations"
#End Region

#Region "Init functions"
        ''' <summary>
        ''' Maps BankAccountEntity to the BankAccount table. To add a column, raise the 16 on the
        ''' next line to 17 and give the new field the next free index, 16, so the count and the
        ''' indexes still agree.
        ''' </summary>
        Private Sub InitBankAccountEntityMappings()
            ' The last argument is the field count, 16, which matches the sixteen field mappings
            ' below, indexed 0 to 15.
            AddElementMapping("BankAccountEntity", "NewDB", "Default", "BankAccount", 16)
            ' The True after the precision marks cntId as an identity column. "@@IDENTITY" is the
            ' query that reads back the number Access assigned after an insert, so CntId is filled
            ' in from the database rather than supplied. Every other table here with a cntId
            ' column maps it the same way.
            AddElementFieldMapping("BankAccountEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' intFiscalYear is a non-nullable Int32 at index 1. CashAccount maps it the same way,
            ' at the same index.
            AddElementFieldMapping("BankAccountEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
            ' After the column name come the nullable flag, the OleDbType code, the maximum
            ' length, the scale and the precision. Here the type is OleDbType.VarWChar and 25 is
            ' the character limit. The same 25 is used for strBankAccountId in both deposit
            ' tables, so widening it here alone leaves those columns narrower.
            AddElementFieldMapping("BankAccountEntity", "StrBankAccountId", "strBankAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' strBankId is not nullable and holds up to 40 characters. The next four text columns
            ' are mapped as nullable, so rows may leave them empty.
            AddElementFieldMapping("BankAccountEntity", "StrBankId", "strBankId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
            AddElementFieldMapping("BankAccountEntity", "StrBankBranch", "strBankBranch", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 4)
            AddElementFieldMapping("BankAccountEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 5)
            AddElementFieldMapping("BankAccountEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 6)
            ' strAccountId and strAccountNumber share the 25-character limit of strBankAccountId.
            ' CashAccount also gives strAccountId 25 characters.
            AddElementFieldMapping("BankAccountEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
            AddElementFieldMapping("BankAccountEntity", "StrAccountNumber", "strAccountNumber", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 8)
            ' OleDbType.Double with precision 15. Amounts are held as System.Double rather
            ' than Decimal, so the mapped .NET type must stay Double unless the column type
            ' changes with it.
            AddElementFieldMapping("BankAccountEntity", "DecOpeningBalance", "decOpeningBalance", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
            ' OleDbType.Date carries no length, scale or precision, so all three are 0 here and on
            ' every other Date column. This opening-balance date is nullable, like
            ' decOpeningBalance above it.
            AddElementFieldMapping("BankAccountEntity", "DtmOpeningBalanceDate", "dtmOpeningBalanceDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
            ' OleDbType.SmallInt with precision 5, so values must fit in System.Int16 (-32768
            ' to 32767).
            AddElementFieldMapping("BankAccountEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 11)
            ' Together with sintRecVer, this field and the three after it form a block of
            ' non-nullable audit columns. The same block closes the BankDeposit, BankDepositCash,
            ' CashAccount, Category and CompanyPreference mappings with identical types and
            ' lengths.
            AddElementFieldMapping("BankAccountEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
            AddElementFieldMapping("BankAccountEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
            AddElementFieldMapping("BankAccountEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
            ' strVer is limited to 10 characters. As the last field, it takes index 15, one below
            ' the count of 16.
            AddElementFieldMapping("BankAccountEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 15)
        End Sub

        ''' <summary>
        ''' Maps BankDepositEntity to the BankDeposit table with 23 fields, indexed 0 to 22.
        ''' </summary>
        Private Sub InitBankDepositEntityMappings()
            AddElementMapping("BankDepositEntity", "NewDB", "Default", "BankDeposit", 23)
            AddElementFieldMapping("BankDepositEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' strBankDepositId holds up to 40 characters and is not nullable. BankDepositDetail
            ' maps its own strBankDepositId with the same width.
            AddElementFieldMapping("BankDepositEntity", "StrBankDepositId", "strBankDepositId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            AddElementFieldMapping("BankDepositEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
            ' strCurrencyId allows at most 3 characters and is required here. CompanyPreference
            ' gives strDefaultCurrencyId the same limit but lets it be null.
            AddElementFieldMapping("BankDepositEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 3)
            ' decExchangeRate, decAmountRate and decAmount are all non-nullable OleDbType.Double
            ' columns with precision 15, mapped to System.Double.
            AddElementFieldMapping("BankDepositEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 4)
            AddElementFieldMapping("BankDepositEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
            AddElementFieldMapping("BankDepositEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
            ' strBankAccountId sits at index 7 in this table. In BankDepositCash the same column
            ' is at index 8.
            AddElementFieldMapping("BankDepositEntity", "StrBankAccountId", "strBankAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
            ' strRemarks is nullable and holds up to 255 characters, the widest ordinary text
            ' column in the deposit tables.
            AddElementFieldMapping("BankDepositEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 8)
            ' OleDbType.Integer with precision 10. The value must fit in System.Int32.
            AddElementFieldMapping("BankDepositEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 9)
            ' The type is OleDbType.Boolean. The length 2 is the size given for the flag column;
            ' all four flags in this table are mapped as not nullable.
            AddElementFieldMapping("BankDepositEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
            ' dtmPostedDate and strGeneralLedgerId are the only nullable fields between blnPosted
            ' and the audit block. blnPosted itself must always hold a value.
            AddElementFieldMapping("BankDepositEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
            AddElementFieldMapping("BankDepositEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
            ' Both blnReconciled and blnAllocated are followed, at the next index, by a
            ' non-nullable Double amount column. That makes four consecutive fields, indexes 13 to
            ' 16.
            AddElementFieldMapping("BankDepositEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
            AddElementFieldMapping("BankDepositEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
            AddElementFieldMapping("BankDepositEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
            AddElementFieldMapping("BankDepositEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 16)
            ' blnVoid is the last flag, at index 17. After it comes the audit block, starting with
            ' sintRecVer at 18.
            AddElementFieldMapping("BankDepositEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 17)
            AddElementFieldMapping("BankDepositEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 18)
            AddElementFieldMapping("BankDepositEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
            AddElementFieldMapping("BankDepositEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 20)
            AddElementFieldMapping("BankDepositEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
            AddElementFieldMapping("BankDepositEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 22)
        End Sub

        ''' <summary>
        ''' BankDepositCash repeats the BankDeposit layout with one extra column, strCashAccountId,
        ''' inserted at index 7. Every field after it therefore sits one index higher than in
        ''' BankDeposit: strBankAccountId moves from 7 to 8, blnVoid from 17 to 18, and the count
        ''' rises from 23 to 24.
        ''' </summary>
        Private Sub InitBankDepositCashEntityMappings()
            ' The count 24 must match the twenty-four field mappings below, indexed 0 to 23.
            AddElementMapping("BankDepositCashEntity", "NewDB", "Default", "BankDepositCash", 24)
            AddElementFieldMapping("BankDepositCashEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            AddElementFieldMapping("BankDepositCashEntity", "StrBankDepositCashId", "strBankDepositCashId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            AddElementFieldMapping("BankDepositCashEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
            AddElementFieldMapping("BankDepositCashEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 3)
            AddElementFieldMapping("BankDepositCashEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 4)
            AddElementFieldMapping("BankDepositCashEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
            AddElementFieldMapping("BankDepositCashEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
            ' strCashAccountId holds up to 25 characters, the same limit CashAccount uses for its
            ' strCashAccountId column.
            AddElementFieldMapping("BankDepositCashEntity", "StrCashAccountId", "strCashAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
            ' Here strBankAccountId is at index 8 rather than 7. Code that addresses fields by
            ' index must not assume the two deposit tables line up past index 6.
            AddElementFieldMapping("BankDepositCashEntity", "StrBankAccountId", "strBankAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 8)
            AddElementFieldMapping("BankDepositCashEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
            AddElementFieldMapping("BankDepositCashEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 10)
            AddElementFieldMapping("BankDepositCashEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 11)
            AddElementFieldMapping("BankDepositCashEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
            AddElementFieldMapping("BankDepositCashEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 13)
            AddElementFieldMapping("BankDepositCashEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 14)
            AddElementFieldMapping("BankDepositCashEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 15)
            AddElementFieldMapping("BankDepositCashEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 16)
            AddElementFieldMapping("BankDepositCashEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 17)
            AddElementFieldMapping("BankDepositCashEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
            AddElementFieldMapping("BankDepositCashEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 19)
            AddElementFieldMapping("BankDepositCashEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 20)
            AddElementFieldMapping("BankDepositCashEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 21)
            AddElementFieldMapping("BankDepositCashEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 22)
            ' strVer closes the mapping at index 23, one below the count of 24.
            AddElementFieldMapping("BankDepositCashEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 23)
        End Sub

        ''' <summary>
        ''' BankDepositDetail has no identity column and no audit block. Its first field, guid, is
        ''' mapped as a 255-character VarWChar string rather than OleDbType.Guid, so its values are
        ''' read and written as System.String. None of its ten fields is flagged as identity, so
        ''' every value, guid included, is supplied by the caller.
        ''' </summary>
        Private Sub InitBankDepositDetailEntityMappings()
            ' The count 10 matches the ten field mappings below, indexed 0 to 9.
            AddElementMapping("BankDepositDetailEntity", "NewDB", "Default", "BankDepositDetail", 10)
            AddElementFieldMapping("BankDepositDetailEntity", "Guid", "guid", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 0)
            ' strBankDepositId is 40 characters here, the same width as in BankDeposit, so any id
            ' that fits there also fits here.
            AddElementFieldMapping("BankDepositDetailEntity", "StrBankDepositId", "strBankDepositId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            ' intSort is a required Int32. Category uses the same name and mapping for its own
            ' intSort column.
            AddElementFieldMapping("BankDepositDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
            ' strEntityType and strTransactionId are each required and limited to 40 characters.
            AddElementFieldMapping("BankDepositDetailEntity", "StrEntityType", "strEntityType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
            AddElementFieldMapping("BankDepositDetailEntity", "StrTransactionId", "strTransactionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
            ' intPaymentTypeId is a required Int32.
            AddElementFieldMapping("BankDepositDetailEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 5)
            ' strChequeNo is nullable and holds up to 50 characters, so rows may leave it empty.
            AddElementFieldMapping("BankDepositDetailEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 6)
            ' decAmount is a required Double with precision 15, as in the two deposit tables.
            AddElementFieldMapping("BankDepositDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
            ' strDetailEn and strDetailAr are both nullable, 255-character text columns at indexes
            ' 8 and 9.
            AddElementFieldMapping("BankDepositDetailEntity", "StrDetailEn", "strDetailEn", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 8)
            AddElementFieldMapping("BankDepositDetailEntity", "StrDetailAr", "strDetailAr", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
        End Sub

        Private Sub InitBenefitTypeEntityMappings()
            AddElementMapping("BenefitTypeEntity", "NewDB", "Default", "BenefitType", 3)
            AddElementFieldMapping("BenefitTypeEntity", "IntBenefitTypeId", "intBenefitTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 0)
            AddElementFieldMapping("BenefitTypeEntity", "StrBenefitTypeEn", "strBenefitTypeEn", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            ' The field name StrBenefittTypeAr and the column name strBenefittTypeAr use the same
            ' spelling. Renaming either the entity field or the table column means changing the
            ' matching string here.
            AddElementFieldMapping("BenefitTypeEntity", "StrBenefittTypeAr", "strBenefittTypeAr", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
        End Sub

        ''' <summary>
        ''' CashAccount follows the BankAccount layout, with strCashAccountId in place of
        ''' strBankAccountId and without strBankId, strBankBranch and strAccountNumber. That works
        ''' out to 16 - 4 + 1 = 13 fields.
        ''' </summary>
        Private Sub InitCashAccountEntityMappings()
            ' The count 13 matches the thirteen field mappings below, indexed 0 to 12.
            AddElementMapping("CashAccountEntity", "NewDB", "Default", "CashAccount", 13)
            AddElementFieldMapping("CashAccountEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            AddElementFieldMapping("CashAccountEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
            ' strCashAccountId is required and limited to 25 characters, matching its width in
            ' BankDepositCash.
            AddElementFieldMapping("CashAccountEntity", "StrCashAccountId", "strCashAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
            AddElementFieldMapping("CashAccountEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
            AddElementFieldMapping("CashAccountEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
            AddElementFieldMapping("CashAccountEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
            ' decOpeningBalance is nullable here as it is in BankAccount, while the deposit
            ' amounts are all required.
            AddElementFieldMapping("CashAccountEntity", "DecOpeningBalance", "decOpeningBalance", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
            AddElementFieldMapping("CashAccountEntity", "DtmOpeningBalanceDate", "dtmOpeningBalanceDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
            ' The audit block starts at index 8 in this table, after the opening-balance date.
            AddElementFieldMapping("CashAccountEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 8)
            AddElementFieldMapping("CashAccountEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 9)
            AddElementFieldMapping("CashAccountEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
            AddElementFieldMapping("CashAccountEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
            AddElementFieldMapping("CashAccountEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 12)
        End Sub

        ''' <summary>
        ''' Maps CategoryEntity to the Category table with 9 fields. It has an identity cntId, a
        ''' required sort order and name, and the standard audit block.
        ''' </summary>
        Private Sub InitCategoryEntityMappings()
            AddElementMapping("CategoryEntity", "NewDB", "Default", "Category", 9)
            AddElementFieldMapping("CategoryEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            AddElementFieldMapping("CategoryEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
            ' strCategory is required and holds up to 150 characters.
            AddElementFieldMapping("CategoryEntity", "StrCategory", "strCategory", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' strCategoryAbbreviation is required and allows only 2 characters. Longer values do
            ' not fit the column as mapped.
            AddElementFieldMapping("CategoryEntity", "StrCategoryAbbreviation", "strCategoryAbbreviation", False, CInt(OleDbType.VarWChar), 2, 0, 0, False, "", Nothing, GetType(System.String), 3)
            AddElementFieldMapping("CategoryEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 4)
            AddElementFieldMapping("CategoryEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
            AddElementFieldMapping("CategoryEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 6)
            AddElementFieldMapping("CategoryEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
            AddElementFieldMapping("CategoryEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 8)
        End Sub

        ''' <summary>
        ''' Maps CompanyPreferenceEntity to the CompanyPreference table with 19 fields, indexed 0 to
        ''' 18.
        ''' </summary>
        Private Sub InitCompanyPreferenceEntityMappings()
            AddElementMapping("CompanyPreferenceEntity", "NewDB", "Default", "CompanyPreference", 19)
            AddElementFieldMapping("CompanyPreferenceEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' strCompanyNameEn is required, while strCompanyNameAr on the next line is nullable.
            ' Both hold up to 150 characters.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrCompanyNameEn", "strCompanyNameEn", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 1)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrCompanyNameAr", "strCompanyNameAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' The type is OleDbType.LongVarWChar. Its maximum length is 536870911 (2^29 - 1), so,
            ' unlike the other text columns, this one has no practical length limit.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAddress", "strAddress", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 3)
            ' The six account segment format columns run from index 4 to 9. Each is required and
            ' limited to 10 characters, so no format string may be longer than that.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentOneFormat", "strAccountSegmentOneFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 4)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentTwoFormat", "strAccountSegmentTwoFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 5)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentThreeFormat", "strAccountSegmentThreeFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 6)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentFourFormat", "strAccountSegmentFourFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 7)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentFiveFormat", "strAccountSegmentFiveFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 8)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrAccountSegmentSixFormat", "strAccountSegmentSixFormat", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 9)
            ' strTransactionPrefix, strTransactionNumberFormat and strTransactionSuffix are each
            ' nullable and hold up to 30 characters.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrTransactionPrefix", "strTransactionPrefix", True, CInt(OleDbType.VarWChar), 30, 0, 0, False, "", Nothing, GetType(System.String), 10)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrTransactionNumberFormat", "strTransactionNumberFormat", True, CInt(OleDbType.VarWChar), 30, 0, 0, False, "", Nothing, GetType(System.String), 11)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrTransactionSuffix", "strTransactionSuffix", True, CInt(OleDbType.VarWChar), 30, 0, 0, False, "", Nothing, GetType(System.String), 12)
            ' strDefaultCurrencyId shares the 3-character limit of strCurrencyId in the deposit
            ' tables but, unlike them, may be null.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrDefaultCurrencyId", "strDefaultCurrencyId", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 13)
            ' The audit block begins at index 14. The five audit fields take indexes 14 to 18,
            ' which brings the total to the 19 given in AddElementMapping.
            AddElementFieldMapping("CompanyPreferenceEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 14)
            AddElementFieldMapping("CompanyPreferenceEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 15)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
            AddElementFieldMapping("CompanyPreferenceEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 17)
            ' strVer is the last field, at index 18, one below the count of 19.
            AddElementFieldMapping("CompanyPreferenceEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 18)
        End Sub

#End Region

    End Class
End Namespace
