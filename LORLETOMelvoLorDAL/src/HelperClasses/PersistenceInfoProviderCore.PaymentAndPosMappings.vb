' Registers with the LLBLGen Pro persistence base class how nine entities map onto tables in the
' NewDB catalog under the Default schema, so the framework can build OleDb inserts, updates and
' fetches for them. Each Init method first declares the target table and its field count with
' AddElementMapping. It then declares every field in index order, giving the column name,
' nullability, OleDb type, length, scale, precision, identity setting and .NET type. OleDbType
' values are cast with CInt because the base method takes the database type as a plain integer.
' Header tables and their detail tables share only matching string key columns of equal length,
' such as the 40-character revenue, voucher and POS identifiers.
Imports System.Data.OleDb

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
    ''' <summary>
    ''' Partial Class which holds the information for the persistence of entities so they can be persisted in a database.
    '''	</summary>
    Partial Friend Class PersistenceInfoProviderCore
        Inherits PersistenceInfoProviderBase
#Region "Class Member Declarations"
#End Region

#Region "Constructors"
#End Region

#Region "Private Methods"
        ''' <summary>Inits MiscellaneousRevenueEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitMiscellaneousRevenueEntityMappings()
            ' Declares the MiscellaneousRevenue table for MiscellaneousRevenueEntity. The final 29
            ' is the field count and equals the number of field mappings that follow, which use
            ' indices 0 through 28. Adding or removing a column means changing this count and
            ' renumbering the indices after the change, or the two will no longer agree.
            MyBase.AddElementMapping("MiscellaneousRevenueEntity", "NewDB", "Default", "MiscellaneousRevenue", 29)
            ' After the column name, the arguments are in this order: column nullable, OleDb type,
            ' max length, scale, precision, identity flag, identity expression, type converter,
            ' .NET type and field index. Here cntId is the identity column: True marks it as
            ' identity, and "@@IDENTITY" is the expression read back after an insert to fill the
            ' generated value. Callers therefore do not supply it themselves.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' The business key, VarWChar of up to 40 characters. The detail table's
            ' strMiscellaneousRevenueId is declared with the same length. Widening one without the
            ' other would let a header hold an id that its detail rows cannot store.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrMiscellaneousRevenueId", "strMiscellaneousRevenueId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            ' Integer columns are mapped with length 0, scale 0 and precision 10, the digit count
            ' of a 32-bit value. This column has the same name and type as the key of
            ' PaymentTypeEntity further down.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            ' Date columns carry no length, scale or precision and are read into DateTime.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 3)
            ' Length 3 caps the currency code at three characters; a longer string will not fit
            ' the column.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 4)
            ' Double columns are mapped with precision 15, the significant decimal digits a Double
            ' keeps, and scale 0, because the column is floating point rather than fixed decimal.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
            ' The cheque, bank, account and remarks columns from here to index 13 are the first
            ' with the nullable flag True, so a record may leave them empty. Every column flagged
            ' False is mapped as requiring a value.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 8)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 9)
            ' The bank id allows 40 characters, while the two account ids that follow allow only
            ' 25.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 10)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrBankAccountId", "strBankAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 11)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 12)
            ' Remarks hold up to 255 characters.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 13)
            ' Boolean columns are mapped with length 2 and no precision. This flag is
            ' non-nullable, but its companion columns dtmPostedDate and strGeneralLedgerId are
            ' nullable, so a record can exist without either companion value.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 14)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 15)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 16)
            ' The reconciled flag and its amount at index 18 are both non-nullable, so an
            ' unreconciled record still stores a number for the reconciled amount.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 17)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 18)
            ' Same pattern as reconciliation: a required flag followed by a required Double
            ' amount.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 19)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 20)
            ' The deposited flag is required, but the deposit id at index 22 is nullable.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 21)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 22)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 23)
            ' SintRecVer is a SmallInt read as Short with precision 5, giving a range of -32768 to
            ' 32767. This column and the four after it recur with identical types and lengths at
            ' the end of the Payee, PaymentVoucher and Pos mappings.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 24)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 25)
            ' The user and terminal names are capped at 50 characters each and are required.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 26)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 27)
            ' Last field, at index 28, which is the field count of 29 minus one.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 28)
        End Sub

        ''' <summary>Inits MiscellaneousRevenueDetailEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitMiscellaneousRevenueDetailEntityMappings()
            ' MiscellaneousRevenueDetail has 8 fields, indices 0 to 7, with its own cntId identity
            ' separate from the header's.
            MyBase.AddElementMapping("MiscellaneousRevenueDetailEntity", "NewDB", "Default", "MiscellaneousRevenueDetail", 8)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' Each detail row is tied to its header by this 40-character string key, not by the
            ' header's cntId identity value.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "StrMiscellaneousRevenueId", "strMiscellaneousRevenueId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            ' IntLineNo and IntSort are two separate required integers, so the line number and the
            ' sort value can be set independently.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            ' This id is limited to 25 characters, shorter than the 40-character revenue key above
            ' it.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "StrMiscellaneousIncomeId", "strMiscellaneousIncomeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 3)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 4)
            ' The detail text is required and may be up to 255 characters.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 5)
            ' Amount and amount rate appear here in the reverse order of the header mapping
            ' (indices 6 and 7 here, 7 and 6 there). Field indices are per entity, so the two
            ' orders do not conflict.
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
            MyBase.AddElementFieldMapping("MiscellaneousRevenueDetailEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
        End Sub

        ''' <summary>Inits PayeeEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPayeeEntityMappings()
            ' Payee has 10 fields, indices 0 to 9, the last five being the shared
            ' SintRecVer-through-StrVer block.
            MyBase.AddElementMapping("PayeeEntity", "NewDB", "Default", "Payee", 10)
            MyBase.AddElementFieldMapping("PayeeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' The sort integer comes before the business key here, at index 1, unlike the detail
            ' entities where it follows the line number.
            MyBase.AddElementFieldMapping("PayeeEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
            ' The payee id allows 25 characters and is required.
            MyBase.AddElementFieldMapping("PayeeEntity", "StrPayeeId", "strPayeeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 2)
            ' Of the two 150-character name columns, only this first one is non-nullable. The one
            ' at index 4 may be left empty.
            MyBase.AddElementFieldMapping("PayeeEntity", "StrPayeeEn", "strPayeeEn", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 3)
            MyBase.AddElementFieldMapping("PayeeEntity", "StrPayeeAr", "strPayeeAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 4)
            ' Start of the same five trailing columns used by the revenue, voucher and POS
            ' headers.
            MyBase.AddElementFieldMapping("PayeeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 5)
            MyBase.AddElementFieldMapping("PayeeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 6)
            MyBase.AddElementFieldMapping("PayeeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 7)
            MyBase.AddElementFieldMapping("PayeeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 8)
            MyBase.AddElementFieldMapping("PayeeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 9)
        End Sub

        ''' <summary>Inits PaymentTypeEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPaymentTypeEntityMappings()
            ' PaymentType has only 3 fields, indices 0 to 2, and no cntId column.
            MyBase.AddElementMapping("PaymentTypeEntity", "NewDB", "Default", "PaymentType", 3)
            ' Unlike every other entity in this class, the key here is a plain integer with the
            ' identity flag False and an empty identity expression. Inserts must therefore supply
            ' the key value themselves.
            MyBase.AddElementFieldMapping("PaymentTypeEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 0)
            ' Both 40-character name columns are nullable, so a payment type can be stored with
            ' only its integer id.
            MyBase.AddElementFieldMapping("PaymentTypeEntity", "StrPaymentTypeEn", "strPaymentTypeEn", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            MyBase.AddElementFieldMapping("PaymentTypeEntity", "StrPaymentTypeAr", "strPaymentTypeAr", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 2)
        End Sub

        ''' <summary>Inits PaymentVoucherEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPaymentVoucherEntityMappings()
            ' PaymentVoucher has 27 fields, indices 0 to 26.
            MyBase.AddElementMapping("PaymentVoucherEntity", "NewDB", "Default", "PaymentVoucher", 27)
            ' The identity column follows the same @@IDENTITY read-back as the other cntId
            ' mappings.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' The voucher key is 40 characters long. PaymentVoucherDetail declares
            ' strPaymentVoucherId with the same length.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrPaymentVoucherId", "strPaymentVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            ' Two separate required integer columns, intPaymentType at index 2 and
            ' intPaymentTypeId at index 3, are both mapped. Each has its own column and must be
            ' set on its own.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "IntPaymentType", "intPaymentType", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "IntPaymentTypeId", "intPaymentTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 4)
            ' The same three-character currency limit as the revenue header.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 5)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
            ' The cheque number, cheque date and bank id (indices 9 to 11) are nullable, as on the
            ' revenue header.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrChequeNo", "strChequeNo", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DtmChequeDate", "dtmChequeDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 10)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrBankId", "strBankId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 11)
            ' A single account id, required and 25 characters long. PaymentVoucherDetail's
            ' strAccountId uses the same length.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 12)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 13)
            ' The manual voucher number is optional and capped at 15 characters.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrManualVoucherNumber", "strManualVoucherNumber", True, CInt(OleDbType.VarWChar), 15, 0, 0, False, "", Nothing, GetType(String), 14)
            ' A required integer kept on the header. The PosEntity mapping has a column of the
            ' same name; no mapping here relates it to the detail rows' IntLineNo.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 15)
            ' The posted flag is required, while the posting date and ledger id at indices 17 and
            ' 18 are nullable.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 16)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 17)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 18)
            ' A required reconciled flag and a required Double for the reconciled amount, the same
            ' pair as on the revenue header.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "BlnReconciled", "blnReconciled", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 19)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DecAmountReconciled", "decAmountReconciled", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 20)
            ' The void flag is required, with no companion columns.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 21)
            ' The shared trailing block starts here, at indices 22 to 26.
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 22)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 23)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 24)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 25)
            MyBase.AddElementFieldMapping("PaymentVoucherEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 26)
        End Sub

        ''' <summary>Inits PaymentVoucherDetailEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPaymentVoucherDetailEntityMappings()
            ' PaymentVoucherDetail has 8 fields, indices 0 to 7.
            MyBase.AddElementMapping("PaymentVoucherDetailEntity", "NewDB", "Default", "PaymentVoucherDetail", 8)
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' Joins each line to its voucher through the 40-character string key rather than the
            ' voucher's identity.
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "StrPaymentVoucherId", "strPaymentVoucherId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            ' The line number and the sort integer are both required and stored in separate
            ' columns.
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 4)
            ' Amount rate comes before amount here, as in the revenue detail mapping, and both are
            ' required Doubles.
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
            ' The detail text is required, up to 255 characters.
            MyBase.AddElementFieldMapping("PaymentVoucherDetailEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 7)
        End Sub

        ''' <summary>Inits PosEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPosEntityMappings()
            ' The entity is PosEntity but the table name passed is "POS". Table names are given
            ' exactly as written here, independent of the entity's casing. The 16 fields run from
            ' index 0 to 15.
            MyBase.AddElementMapping("PosEntity", "NewDB", "Default", "POS", 16)
            MyBase.AddElementFieldMapping("PosEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' The entity field name StrPosid differs in casing from the column strPOSId. Code
            ' refers to the field name, while generated SQL uses the column name. The same pairing
            ' appears in both POS detail mappings.
            MyBase.AddElementFieldMapping("PosEntity", "StrPosid", "strPOSId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            MyBase.AddElementFieldMapping("PosEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 2)
            ' The customer and warehouse ids are both required and up to 40 characters.
            MyBase.AddElementFieldMapping("PosEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 3)
            MyBase.AddElementFieldMapping("PosEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 4)
            ' The whole-transaction discount is a required Double, separate from the per-line
            ' discount in POSDetail.
            MyBase.AddElementFieldMapping("PosEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 5)
            ' A required integer on the header, named like the PaymentVoucher column at index 15
            ' there.
            MyBase.AddElementFieldMapping("PosEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 6)
            ' The posted flag is required, while the posting date and ledger id that follow are
            ' nullable.
            MyBase.AddElementFieldMapping("PosEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 7)
            MyBase.AddElementFieldMapping("PosEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 8)
            MyBase.AddElementFieldMapping("PosEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 9)
            MyBase.AddElementFieldMapping("PosEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 10)
            ' The shared trailing five-column block, at indices 11 to 15.
            MyBase.AddElementFieldMapping("PosEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 11)
            MyBase.AddElementFieldMapping("PosEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(DateTime), 12)
            MyBase.AddElementFieldMapping("PosEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 13)
            MyBase.AddElementFieldMapping("PosEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 14)
            MyBase.AddElementFieldMapping("PosEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 15)
        End Sub

        ''' <summary>Inits PosdetailEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPosdetailEntityMappings()
            ' The POSDetail table has 10 fields, indices 0 to 9.
            MyBase.AddElementMapping("PosdetailEntity", "NewDB", "Default", "POSDetail", 10)
            MyBase.AddElementFieldMapping("PosdetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' Links each sale line to its POS header through the 40-character strPOSId column.
            MyBase.AddElementFieldMapping("PosdetailEntity", "StrPosid", "strPOSId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            MyBase.AddElementFieldMapping("PosdetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            MyBase.AddElementFieldMapping("PosdetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
            ' The product id is required and limited to 25 characters.
            MyBase.AddElementFieldMapping("PosdetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 4)
            ' The unit abbreviation is optional and at most 3 characters.
            MyBase.AddElementFieldMapping("PosdetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 5)
            ' Quantity, sales price, cost price and discount (indices 6 to 9) are all required
            ' Doubles, so each line stores a number for every one of them.
            MyBase.AddElementFieldMapping("PosdetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
            MyBase.AddElementFieldMapping("PosdetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
            MyBase.AddElementFieldMapping("PosdetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
            MyBase.AddElementFieldMapping("PosdetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 9)
        End Sub

        ''' <summary>Inits PospaymentDetailEntity's persistence info. It will define how to persist and fetch the entity</summary>
        Private Sub InitPospaymentDetailEntityMappings()
            ' The POSPaymentDetail table has 7 fields, indices 0 to 6, and is a second child table
            ' keyed to the same POS header.
            MyBase.AddElementMapping("PospaymentDetailEntity", "NewDB", "Default", "POSPaymentDetail", 7)
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
            ' Uses the same 40-character strPOSId link as POSDetail, so a header's sale lines and
            ' payment rows share one key value.
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "StrPosid", "strPOSId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
            ' The payment method is stored as a required 32-bit integer.
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "IntPaymentMethodId", "intPaymentMethodId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
            ' Each payment row holds one required Double amount.
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 4)
            ' The card number and authorization code are both nullable and capped at 20 characters
            ' each.
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "StrCardNumber", "strCardNumber", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(String), 5)
            MyBase.AddElementFieldMapping("PospaymentDetailEntity", "StrAuthorizationCode", "strAuthorizationCode", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(String), 6)
        End Sub

#End Region

    End Class
End Namespace
