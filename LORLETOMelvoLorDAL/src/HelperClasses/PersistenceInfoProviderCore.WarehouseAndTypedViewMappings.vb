' Registers with LLBLGen Pro how two entities and five typed views map onto database tables and
' views reached through OleDb. Each Init method first calls AddElementMapping with the element
' name, catalog, schema, source table or view and a field count. It then makes one
' AddElementFieldMapping call per field with the field name, column name, nullability, OleDb type,
' maximum length, scale, precision, identity flag, sequence name, type converter (always Nothing
' here), .NET type and field index. The methods touch no shared state of their own; everything
' they add goes into the mappings held by the PersistenceInfoProviderBase they inherit. Within
' each method the element mapping comes before its fields, and the field count matches the number
' of field rows.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
Partial Friend Class PersistenceInfoProviderCore
    Inherits PersistenceInfoProviderBase

    ''' <summary>
    ''' Maps the entity to the Warehouse table: an identity key, a text id, bilingual descriptions,
    ''' contact details, two flags, four account ids and a block of bookkeeping columns at the end.
    ''' </summary>
    Private Sub InitWarehouseEntityMappings()
        ' The trailing 20 is the field count, and the twenty calls below use indexes 0 through 19.
        ' Adding a column means raising this number and giving the new field index 20, or the
        ' count and the indexes stop agreeing.
        Me.AddElementMapping("WarehouseEntity", "NewDB", "Default", "Warehouse", 20)
        ' The key is flagged as an identity column with "@@IDENTITY" as its sequence name, so
        ' after an insert the generated value is read back through @@IDENTITY rather than supplied
        ' by the caller. Precision 10 is the digit count of Int32's largest value, 2147483647.
        Me.AddElementFieldMapping("WarehouseEntity", "CntId", "cntId", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        ' Not nullable and capped at 40 characters, so an insert needs a non-null value of at most
        ' 40 characters.
        Me.AddElementFieldMapping("WarehouseEntity", "StrWarehouseId", "strWarehouseId", False, System.Data.OleDb.OleDbType.VarWChar, 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        Me.AddElementFieldMapping("WarehouseEntity", "StrDescriptionEn", "strDescriptionEn", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, "", Nothing, GetType(System.String), 2)
        ' From here on the True flag marks the column as nullable, so these fields can be left
        ' unset on insert. StrDescriptionEn above is False and must be filled.
        Me.AddElementFieldMapping("WarehouseEntity", "StrDescriptionAr", "strDescriptionAr", True, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, "", Nothing, GetType(System.String), 3)
        Me.AddElementFieldMapping("WarehouseEntity", "StrAddress", "strAddress", True, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, "", Nothing, GetType(System.String), 4)
        Me.AddElementFieldMapping("WarehouseEntity", "StrTelephone", "strTelephone", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
        Me.AddElementFieldMapping("WarehouseEntity", "StrFacsimile", "strFacsimile", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
        Me.AddElementFieldMapping("WarehouseEntity", "StrEmail", "strEmail", True, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
        ' Boolean columns are registered with length 2 and map to System.Boolean. Both flags here
        ' are non-nullable, so every row carries an explicit True or False.
        Me.AddElementFieldMapping("WarehouseEntity", "BlnShowroom", "blnShowroom", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 8)
        Me.AddElementFieldMapping("WarehouseEntity", "BlnMainWarehouse", "blnMainWarehouse", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
        ' The four account id columns, through index 13, share the 25-character nullable VarWChar
        ' shape, so a warehouse can be saved before any accounts are linked.
        Me.AddElementFieldMapping("WarehouseEntity", "StrSalesIncomeAccountId", "strSalesIncomeAccountId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 10)
        Me.AddElementFieldMapping("WarehouseEntity", "StrSalesReturnAccountId", "strSalesReturnAccountId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 11)
        Me.AddElementFieldMapping("WarehouseEntity", "StrInventoryAssetsAccountId", "strInventoryAssetsAccountId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
        Me.AddElementFieldMapping("WarehouseEntity", "StrCostOfSalesAccountId", "strCostOfSalesAccountId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
        Me.AddElementFieldMapping("WarehouseEntity", "StrRemarks", "strRemarks", True, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, "", Nothing, GetType(System.String), 14)
        ' SmallInt maps to Int16, and precision 5 is the digit count of 32767. Values outside the
        ' Int16 range do not fit the mapped .NET type.
        Me.AddElementFieldMapping("WarehouseEntity", "SintRecVer", "sintRecVer", False, System.Data.OleDb.OleDbType.SmallInt, 0, 0, 5, False, "", Nothing, GetType(System.Int16), 15)
        ' Indexes 15 to 19 form the same non-nullable tail that the Withdrawal mapping ends with:
        ' a SmallInt, an entry date, user and terminal names of up to 50 characters, and a
        ' 10-character string. Each insert must supply all of them.
        Me.AddElementFieldMapping("WarehouseEntity", "DtmDateEntered", "dtmDateEntered", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
        Me.AddElementFieldMapping("WarehouseEntity", "StrUserName", "strUserName", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 17)
        Me.AddElementFieldMapping("WarehouseEntity", "StrTerminalName", "strTerminalName", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 18)
        Me.AddElementFieldMapping("WarehouseEntity", "StrVer", "strVer", False, System.Data.OleDb.OleDbType.VarWChar, 10, 0, 0, False, "", Nothing, GetType(System.String), 19)
    End Sub

    ''' <summary>
    ''' Maps the entity to the Withdrawal table with 28 fields: amounts, cheque data, bank and cash
    ''' account ids, and posting, reconciliation, allocation and void state, ending in the same
    ''' bookkeeping tail as Warehouse.
    ''' </summary>
    Private Sub InitWithdrawalEntityMappings()
        ' The count 28 must match the calls below, whose indexes run 0 to 27. The identity key is
        ' index 0, as in Warehouse.
        Me.AddElementMapping("WithdrawalEntity", "NewDB", "Default", "Withdrawal", 28)
        ' As with Warehouse, the key is generated by the database and fetched through @@IDENTITY
        ' after the insert.
        Me.AddElementFieldMapping("WithdrawalEntity", "CntId", "cntId", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrWithdrawalId", "strWithdrawalId", False, System.Data.OleDb.OleDbType.VarWChar, 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
        ' An Int32 type id with precision 10 that is required on every row. Nothing here
        ' constrains which values it may take.
        Me.AddElementFieldMapping("WithdrawalEntity", "IntWithdrawalTypeId", "intWithdrawalTypeId", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
        Me.AddElementFieldMapping("WithdrawalEntity", "DtmDate", "dtmDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
        ' The currency id is capped at 3 characters and is required. Longer values exceed the
        ' declared column length.
        Me.AddElementFieldMapping("WithdrawalEntity", "StrCurrencyId", "strCurrencyId", False, System.Data.OleDb.OleDbType.VarWChar, 3, 0, 0, False, "", Nothing, GetType(System.String), 4)
        ' The rate and amount columns map to Double with precision 15, the number of significant
        ' decimal digits a Double reliably holds. Money values here are binary floating point, not
        ' Decimal.
        Me.AddElementFieldMapping("WithdrawalEntity", "DecExchangeRate", "decExchangeRate", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
        Me.AddElementFieldMapping("WithdrawalEntity", "DecAmountRate", "decAmountRate", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
        Me.AddElementFieldMapping("WithdrawalEntity", "DecAmount", "decAmount", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
        ' The payee and cheque fields (indexes 8 to 11) are nullable, so a withdrawal without a
        ' cheque leaves them unset. The bank and cash account ids after them are not nullable.
        Me.AddElementFieldMapping("WithdrawalEntity", "StrPayeeId", "strPayeeId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 8)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrChequeId", "strChequeId", True, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 9)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrChequeNo", "strChequeNo", True, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
        ' A nullable Date maps to DateTime. Because the column accepts null, the field can carry
        ' no cheque date at all.
        Me.AddElementFieldMapping("WithdrawalEntity", "DtmChequeDate", "dtmChequeDate", True, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrBankAccountId", "strBankAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 12)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrCashAccountId", "strCashAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrRemarks", "strRemarks", True, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, "", Nothing, GetType(System.String), 14)
        ' The posted flag is required, but the posting date (index 16) and the ledger id (index
        ' 17) are nullable, so an unposted row can leave both empty.
        Me.AddElementFieldMapping("WithdrawalEntity", "BlnPosted", "blnPosted", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 15)
        Me.AddElementFieldMapping("WithdrawalEntity", "DtmPostedDate", "dtmPostedDate", True, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, System.Data.OleDb.OleDbType.VarWChar, 40, 0, 0, False, "", Nothing, GetType(System.String), 17)
        ' The reconciliation and allocation pairs each combine a required Boolean with a required
        ' Double amount, so every row stores an amount even when its flag is False.
        Me.AddElementFieldMapping("WithdrawalEntity", "BlnReconciled", "blnReconciled", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
        Me.AddElementFieldMapping("WithdrawalEntity", "DecAmountReconciled", "decAmountReconciled", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, "", Nothing, GetType(System.Double), 19)
        Me.AddElementFieldMapping("WithdrawalEntity", "BlnAllocated", "blnAllocated", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 20)
        Me.AddElementFieldMapping("WithdrawalEntity", "DecAmountAllocated", "decAmountAllocated", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, "", Nothing, GetType(System.Double), 21)
        ' The void flag is a required Boolean, like the other state flags on this entity.
        Me.AddElementFieldMapping("WithdrawalEntity", "BlnVoid", "blnVoid", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 22)
        ' Indexes 23 to 27 repeat the Warehouse tail with the same types, lengths and nullability,
        ' shifted to the end of this entity's field list.
        Me.AddElementFieldMapping("WithdrawalEntity", "SintRecVer", "sintRecVer", False, System.Data.OleDb.OleDbType.SmallInt, 0, 0, 5, False, "", Nothing, GetType(System.Int16), 23)
        Me.AddElementFieldMapping("WithdrawalEntity", "DtmDateEntered", "dtmDateEntered", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 24)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrUserName", "strUserName", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 25)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrTerminalName", "strTerminalName", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, "", Nothing, GetType(System.String), 26)
        Me.AddElementFieldMapping("WithdrawalEntity", "StrVer", "strVer", False, System.Data.OleDb.OleDbType.VarWChar, 10, 0, 0, False, "", Nothing, GetType(System.String), 27)
    End Sub

    ''' <summary>
    ''' Maps a read-only typed view onto VWAudit. Every field is non-nullable and none is an
    ''' identity, so no value is fetched back through a sequence.
    ''' </summary>
    Private Sub InitAuditTypedViewMappings()
        ' 19 fields with indexes 0 to 18. Typed views pass String.Empty as the sequence name,
        ' where the entity mappings above pass "".
        Me.AddElementMapping("AuditTypedView", "NewDB", "Default", "VWAudit", 19)
        ' AutoId is a plain Int32 column here. Unlike the entities' CntId, it is not flagged as
        ' identity.
        Me.AddElementFieldMapping("AuditTypedView", "AutoId", "AutoID", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 0)
        Me.AddElementFieldMapping("AuditTypedView", "TrxNo", "TrxNo", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 1)
        Me.AddElementFieldMapping("AuditTypedView", "UserId", "UserID", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 2)
        Me.AddElementFieldMapping("AuditTypedView", "UserName", "UserName", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 3)
        Me.AddElementFieldMapping("AuditTypedView", "SourceTrxId", "SourceTrxID", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 4)
        Me.AddElementFieldMapping("AuditTypedView", "TrxDate", "TrxDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, [String].Empty, Nothing, GetType(System.DateTime), 5)
        ' LongVarWChar columns are registered with 536870911 as their maximum length instead of a
        ' small bound like the VarWChar columns, and still map to System.String.
        Me.AddElementFieldMapping("AuditTypedView", "ComputerName", "ComputerName", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 6)
        Me.AddElementFieldMapping("AuditTypedView", "ScreenId", "ScreenID", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 7)
        ' Screen names, transaction type names and old and new values come in paired A and E
        ' columns. Each member of a pair is mapped separately with its own index.
        Me.AddElementFieldMapping("AuditTypedView", "ScreenNameA", "ScreenNameA", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 8)
        Me.AddElementFieldMapping("AuditTypedView", "ScreenNameE", "ScreenNameE", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 9)
        Me.AddElementFieldMapping("AuditTypedView", "SerialNo", "SerialNo", False, System.Data.OleDb.OleDbType.VarWChar, 10, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 10)
        Me.AddElementFieldMapping("AuditTypedView", "FieldName", "FieldName", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 11)
        ' TrxType is the Int32 code, and TrxTypeE and TrxTypeA right after it are 50-character
        ' strings, so code, E text and A text are three independent fields.
        Me.AddElementFieldMapping("AuditTypedView", "TrxType", "TrxType", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 12)
        Me.AddElementFieldMapping("AuditTypedView", "TrxTypeE", "TrxTypeE", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 13)
        Me.AddElementFieldMapping("AuditTypedView", "TrxTypeA", "TrxTypeA", False, System.Data.OleDb.OleDbType.VarWChar, 50, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 14)
        ' The four value columns (indexes 15 to 18) all use the long-text mapping, so stored old
        ' and new values are not limited to the 255 characters of ScreenId.
        Me.AddElementFieldMapping("AuditTypedView", "OldValueE", "OldValueE", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 15)
        Me.AddElementFieldMapping("AuditTypedView", "OldValueA", "OldValueA", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 16)
        Me.AddElementFieldMapping("AuditTypedView", "NewValueE", "NewValueE", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 17)
        Me.AddElementFieldMapping("AuditTypedView", "NewValueA", "NewValueA", False, System.Data.OleDb.OleDbType.LongVarWChar, 536870911, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 18)
    End Sub

    ''' <summary>
    ''' Maps a typed view onto vwBankAccountRegister with 10 fields: entity type, date, number,
    ''' amount, status, allocation, bank account and bilingual transaction type names.
    ''' </summary>
    Private Sub InitBankAccountRegisterTypedViewMappings()
        ' The field count 10 matches indexes 0 to 9. The field names and order repeat
        ' vwCashAccountRegister except index 7, which holds the bank account id here.
        Me.AddElementMapping("BankAccountRegisterTypedView", "NewDB", "Default", "vwBankAccountRegister", 10)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrEntityType", "strEntityType", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 0)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "DtmTrxDate", "dtmTrxDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, [String].Empty, Nothing, GetType(System.DateTime), 1)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrTrxNo", "strTrxNo", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 2)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "DecTrxAmount", "decTrxAmount", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, [String].Empty, Nothing, GetType(System.Double), 3)
        ' In this view BlnPosted and BlnVoid map to OleDb Integer and System.Int32, not Boolean,
        ' so code reading them gets an Int32 and must compare numbers. The reconciliation and cost
        ' center views map the same names to Boolean.
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "BlnPosted", "blnPosted", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 4)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "BlnVoid", "blnVoid", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 5)
        ' The allocation text and bank account id are 255-character strings here, wider than the
        ' 25-character bank account id on the Withdrawal table.
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrTrxAllocation", "strTrxAllocation", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 6)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrBankAccountId", "strBankAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 7)
        ' The transaction type name columns are 100 characters in all four register and statement
        ' views.
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrTransactionTypeEn", "strTransactionTypeEn", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 8)
        Me.AddElementFieldMapping("BankAccountRegisterTypedView", "StrTransactionTypeAr", "strTransactionTypeAr", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 9)
    End Sub

    ''' <summary>
    ''' Maps a typed view onto vwBankReconciliation with 14 fields, adding bilingual payee names, a
    ''' reconciled amount and flag, and a type string to the register columns.
    ''' </summary>
    Private Sub InitBankReconciliationTypedViewMappings()
        ' The count 14 matches indexes 0 to 13.
        Me.AddElementMapping("BankReconciliationTypedView", "NewDB", "Default", "vwBankReconciliation", 14)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrEntityType", "strEntityType", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 0)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "DtmTrxDate", "dtmTrxDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, [String].Empty, Nothing, GetType(System.DateTime), 1)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrTrxNo", "strTrxNo", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 2)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "DecTrxAmount", "decTrxAmount", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, [String].Empty, Nothing, GetType(System.Double), 3)
        ' The En and Ar payee names are separate 255-character columns. Both are declared
        ' non-nullable, like every field of this view.
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrPayeeEn", "strPayeeEn", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 4)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrPayeeAr", "strPayeeAr", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 5)
        ' Unlike the bank register view, BlnPosted and BlnVoid here map to Boolean with length 2,
        ' so the same field names carry different .NET types in different typed views.
        Me.AddElementFieldMapping("BankReconciliationTypedView", "BlnPosted", "blnPosted", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, [String].Empty, Nothing, GetType(System.Boolean), 6)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "BlnVoid", "blnVoid", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, [String].Empty, Nothing, GetType(System.Boolean), 7)
        ' The reconciled amount (index 8) and flag (index 9) mirror the Withdrawal entity's Double
        ' and Boolean pair, but come from the view's own columns.
        Me.AddElementFieldMapping("BankReconciliationTypedView", "DecAmountReconciled", "decAmountReconciled", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, [String].Empty, Nothing, GetType(System.Double), 8)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "BlnReconciled", "blnReconciled", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, [String].Empty, Nothing, GetType(System.Boolean), 9)
        ' StrType is a separate 255-character string column, distinct from StrEntityType at index
        ' 0.
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrType", "strType", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 10)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrBankAccountId", "strBankAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 11)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrTransactionTypeEn", "strTransactionTypeEn", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 12)
        Me.AddElementFieldMapping("BankReconciliationTypedView", "StrTransactionTypeAr", "strTransactionTypeAr", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 13)
    End Sub

    ''' <summary>
    ''' Maps a typed view onto vwCashAccountRegister. It has the same 10-field layout as the bank
    ''' register mapping, with the cash account id at index 7.
    ''' </summary>
    Private Sub InitCashAccountRegisterTypedViewMappings()
        ' The field count 10 covers indexes 0 to 9.
        Me.AddElementMapping("CashAccountRegisterTypedView", "NewDB", "Default", "vwCashAccountRegister", 10)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrEntityType", "strEntityType", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 0)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "DtmTrxDate", "dtmTrxDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, [String].Empty, Nothing, GetType(System.DateTime), 1)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrTrxNo", "strTrxNo", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 2)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "DecTrxAmount", "decTrxAmount", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, [String].Empty, Nothing, GetType(System.Double), 3)
        ' As in the bank register view, the posted and void columns are Int32 rather than Boolean,
        ' so the two register views share one way of reading status.
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "BlnPosted", "blnPosted", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 4)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "BlnVoid", "blnVoid", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 5)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrTrxAllocation", "strTrxAllocation", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 6)
        ' Index 7 is the only field whose name differs from the bank register view. Both register
        ' mappings map it as a 255-character string.
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrCashAccountId", "strCashAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 255, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 7)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrTransactionTypeEn", "strTransactionTypeEn", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 8)
        Me.AddElementFieldMapping("CashAccountRegisterTypedView", "StrTransactionTypeAr", "strTransactionTypeAr", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 9)
    End Sub

    ''' <summary>
    ''' Maps a typed view onto vwCostCenterStatement with 14 fields: one row per transaction line,
    ''' with cost center, account, bilingual descriptions, amount, amount type, status flags and
    ''' bilingual transaction type names.
    ''' </summary>
    Private Sub InitCostCenterStatementTypedViewMappings()
        ' Indexes run from 0 to 13, matching the count 14.
        Me.AddElementMapping("CostCenterStatementTypedView", "NewDB", "Default", "vwCostCenterStatement", 14)
        ' Entity type and transaction id are 40 characters here, narrower than the 255 used by the
        ' register and reconciliation views.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrEntityType", "strEntityType", False, System.Data.OleDb.OleDbType.VarWChar, 40, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 0)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "DtmDate", "dtmDate", False, System.Data.OleDb.OleDbType.[Date], 0, 0, 0, False, [String].Empty, Nothing, GetType(System.DateTime), 1)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrTransactionId", "strTransactionId", False, System.Data.OleDb.OleDbType.VarWChar, 40, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 2)
        ' A transaction id together with its Int32 line number (indexes 2 and 3) identifies a
        ' single line of a transaction in this view's rows.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "IntTransactionLineNo", "intTransactionLineNo", False, System.Data.OleDb.OleDbType.[Integer], 0, 0, 10, False, [String].Empty, Nothing, GetType(System.Int32), 3)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrCostCenterId", "strCostCenterId", False, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 4)
        ' The cost center and account ids are 25 characters, the same width as the account id
        ' columns on the Warehouse and Withdrawal tables.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrAccountId", "strAccountId", False, System.Data.OleDb.OleDbType.VarWChar, 25, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 5)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrDescriptionEn", "strDescriptionEn", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 6)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrDescriptionAr", "strDescriptionAr", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 7)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "DecAmount", "decAmount", False, System.Data.OleDb.OleDbType.[Double], 0, 0, 15, False, [String].Empty, Nothing, GetType(System.Double), 8)
        ' UnsignedTinyInt maps to System.Byte with precision 3, the digit count of 255, so
        ' IntAmountType holds 0 to 255 despite its Int prefix.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "IntAmountType", "intAmountType", False, System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, 0, 3, False, [String].Empty, Nothing, GetType(System.Byte), 9)
        ' The void flag is index 10 and the posted flag index 11, reversed from the register and
        ' reconciliation views. Code that relies on field order must use these indexes.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "BlnVoid", "blnVoid", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, [String].Empty, Nothing, GetType(System.Boolean), 10)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "BlnPosted", "blnPosted", False, System.Data.OleDb.OleDbType.[Boolean], 2, 0, 0, False, [String].Empty, Nothing, GetType(System.Boolean), 11)
        ' The transaction type names close the mapping at indexes 12 and 13, the last fields
        ' counted by the 14 passed above.
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrTransactionTypeEn", "strTransactionTypeEn", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 12)
        Me.AddElementFieldMapping("CostCenterStatementTypedView", "StrTransactionTypeAr", "strTransactionTypeAr", False, System.Data.OleDb.OleDbType.VarWChar, 100, 0, 0, False, [String].Empty, Nothing, GetType(System.String), 13)
    End Sub

End Class
End Namespace
