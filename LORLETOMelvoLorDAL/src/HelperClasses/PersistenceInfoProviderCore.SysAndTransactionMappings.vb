' Registers how nine entities map onto tables of an OLE DB data source, as part of the persistence
' info provider class that derives from the LLBLGen Pro base provider. Each private routine first
' calls AddElementMapping with the entity name, catalog, schema, table name and field count, then
' calls AddElementFieldMapping once per field with the column name, nullability, OleDbType,
' length, scale, precision, identity settings, type converter, .NET type and field index. Each
' routine touches only its own entity name, so the routines do not depend on each other, and their
' only shared state is the mapping store inherited from the base class. Within a routine, the
' table mapping is added before its field mappings.
Imports System.Data.OleDb

Namespace HelperClasses
    Partial Friend Class PersistenceInfoProviderCore
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.PersistenceInfoProviderBase

        ''' <summary>Inits SysOptionEntity's mappings</summary>
        Private Sub InitSysOptionEntityMappings()
            ' The last argument, 10, equals the number of field mappings that follow, whose
            ' indexes run 0 through 9. This pairing holds in every routine here, so adding or
            ' removing a column means changing this count and renumbering so the indexes stay
            ' contiguous from 0. Catalog "NewDB" and schema "Default" are the same for every
            ' entity in this file.
            Me.AddElementMapping("SysOptionEntity", "NewDB", "Default", "sysOption", 10)
            ' Every routine maps CntId at index 0 the same way. It is a non-nullable Integer with
            ' precision 10, the digit count of Int32's maximum 2147483647. Its identity flag is
            ' True and "@@IDENTITY" is the sequence name, so the database assigns the key on
            ' insert and the value is fetched afterwards instead of being supplied by the caller.
            Me.AddElementFieldMapping("SysOptionEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' String columns pass their maximum length as the sixth argument, with scale and
            ' precision 0. VarWChar is Unicode text, so 40 here means 40 characters.
            Me.AddElementFieldMapping("SysOptionEntity", "StrKeyId", "strKeyId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("SysOptionEntity", "StrDescriptionEn", "strDescriptionEn", False, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' StrDescriptionAr is nullable while StrDescriptionEn is not, so a row can be stored
            ' without the first but not without the second.
            Me.AddElementFieldMapping("SysOptionEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 3)
            ' LongVarWChar with length 536870911 is the long-text form used throughout this file
            ' for large text. The value is the provider's long-text size, not a limit chosen per
            ' column.
            Me.AddElementFieldMapping("SysOptionEntity", "XmlValue", "xmlValue", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 4)
            ' A SmallInt column maps to System.Int16 with precision 5, the digit count of its
            ' maximum 32767, so no value above 32767 can be stored here.
            Me.AddElementFieldMapping("SysOptionEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 5)
            ' In this entity the trailing DtmDateEntered, StrUserName, StrTerminalName and StrVer
            ' columns are nullable. Transaction, UnitOfMeasurement, User and Vendor declare the
            ' same columns non-nullable.
            Me.AddElementFieldMapping("SysOptionEntity", "DtmDateEntered", "dtmDateEntered", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 6)
            Me.AddElementFieldMapping("SysOptionEntity", "StrUserName", "strUserName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
            Me.AddElementFieldMapping("SysOptionEntity", "StrTerminalName", "strTerminalName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
            ' StrVer holds at most 10 characters.
            Me.AddElementFieldMapping("SysOptionEntity", "StrVer", "strVer", True, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 9)
        End Sub

        ''' <summary>Inits SysReportEntity's mappings</summary>
        Private Sub InitSysReportEntityMappings()
            ' Nine fields, indexes 0 through 8. This table has no SintRecVer or
            ' DtmDateEntered-style columns, unlike most other entities here.
            Me.AddElementMapping("SysReportEntity", "NewDB", "Default", "sysReport", 9)
            Me.AddElementFieldMapping("SysReportEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            Me.AddElementFieldMapping("SysReportEntity", "StrReportId", "strReportId", False, CInt(OleDbType.VarWChar), 200, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("SysReportEntity", "StrBaseReportId", "strBaseReportId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' All four long-text columns for definitions and names are nullable, so a report row
            ' can exist with only CntId, StrReportId and the two flags set.
            Me.AddElementFieldMapping("SysReportEntity", "StrReportDefinitionEn", "strReportDefinitionEn", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 3)
            Me.AddElementFieldMapping("SysReportEntity", "StrReportDefinitionAr", "strReportDefinitionAr", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 4)
            Me.AddElementFieldMapping("SysReportEntity", "StrReportNameEn", "strReportNameEn", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 5)
            Me.AddElementFieldMapping("SysReportEntity", "StrReportNameAr", "strReportNameAr", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 6)
            ' Boolean columns use length 2 and are non-nullable, so the table stores true or false
            ' here and never null.
            Me.AddElementFieldMapping("SysReportEntity", "BlnSystemReport", "blnSystemReport", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 7)
            Me.AddElementFieldMapping("SysReportEntity", "BlnDefaultReport", "blnDefaultReport", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 8)
        End Sub

        ''' <summary>Inits SysTableLockEntity's mappings</summary>
        Private Sub InitSysTableLockEntityMappings()
            ' Seven fields, indexes 0 through 6. Every column in this entity is non-nullable, so a
            ' row needs a table name, table id, date, user name, terminal name and lock value.
            Me.AddElementMapping("SysTableLockEntity", "NewDB", "Default", "sysTableLock", 7)
            Me.AddElementFieldMapping("SysTableLockEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            Me.AddElementFieldMapping("SysTableLockEntity", "StrTableName", "strTableName", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 1)
            ' IntTableId has the same Integer type and precision as CntId, but its identity flag
            ' is False, so its value comes from the caller, not the database.
            Me.AddElementFieldMapping("SysTableLockEntity", "IntTableId", "intTableId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
            Me.AddElementFieldMapping("SysTableLockEntity", "DtmLockedDateEntered", "dtmLockedDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
            Me.AddElementFieldMapping("SysTableLockEntity", "StrLockedUserName", "strLockedUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 4)
            Me.AddElementFieldMapping("SysTableLockEntity", "StrLockedTerminalName", "strLockedTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 5)
            ' GuidLock is typed as Byte() over a LongVarBinary column of length 1073741823.
            ' Because the type converter argument is Nothing, the value passes through as a raw
            ' byte array with no conversion to another type.
            Me.AddElementFieldMapping("SysTableLockEntity", "GuidLock", "guidLock", False, CInt(OleDbType.LongVarBinary), 1073741823, 0, 0, False, "", Nothing, GetType(System.Byte()), 6)
        End Sub

        ''' <summary>Inits SystemOptionsEntity's mappings</summary>
        Private Sub InitSystemOptionsEntityMappings()
            ' SystemOptionsEntity maps to the table "SystemOptions", separate from the "sysOption"
            ' table used by SysOptionEntity. It has eleven fields, indexes 0 through 10.
            Me.AddElementMapping("SystemOptionsEntity", "NewDB", "Default", "SystemOptions", 11)
            Me.AddElementFieldMapping("SystemOptionsEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            Me.AddElementFieldMapping("SystemOptionsEntity", "StrOptionDescription", "strOptionDescription", False, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("SystemOptionsEntity", "StrOptionSetting", "strOptionSetting", True, CInt(OleDbType.VarWChar), 250, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' Double columns use precision 15, the decimal digits a Double reliably holds.
            ' DecOptionSetting is a System.Double despite its prefix, so a value such as 0.1 is
            ' stored as binary floating point, not as an exact decimal.
            Me.AddElementFieldMapping("SystemOptionsEntity", "DecOptionSetting", "decOptionSetting", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 3)
            ' Of the four typed setting columns, only the Boolean one is non-nullable; the string,
            ' double and date settings may be null.
            Me.AddElementFieldMapping("SystemOptionsEntity", "BlnOptionSetting", "blnOptionSetting", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 4)
            Me.AddElementFieldMapping("SystemOptionsEntity", "DtmOptionSetting", "dtmOptionSetting", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
            ' SintRecVer is non-nullable in every entity in this file that has it.
            Me.AddElementFieldMapping("SystemOptionsEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 6)
            Me.AddElementFieldMapping("SystemOptionsEntity", "DtmDateEntered", "dtmDateEntered", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
            Me.AddElementFieldMapping("SystemOptionsEntity", "StrUserName", "strUserName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
            Me.AddElementFieldMapping("SystemOptionsEntity", "StrTerminalName", "strTerminalName", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
            Me.AddElementFieldMapping("SystemOptionsEntity", "StrVer", "strVer", True, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 10)
        End Sub

        ''' <summary>Inits TransactionEntity's mappings</summary>
        Private Sub InitTransactionEntityMappings()
            ' Fourteen fields, indexes 0 through 13. Every column in this entity is non-nullable,
            ' including the audit columns at the end.
            Me.AddElementMapping("TransactionEntity", "NewDB", "Default", "Transaction", 14)
            Me.AddElementFieldMapping("TransactionEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' Both DtmDate and DtmPostDate are required, so a transaction row cannot be stored
            ' without a posting date.
            Me.AddElementFieldMapping("TransactionEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 1)
            Me.AddElementFieldMapping("TransactionEntity", "DtmPostDate", "dtmPostDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
            Me.AddElementFieldMapping("TransactionEntity", "StrTransactionId", "strTransactionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 3)
            Me.AddElementFieldMapping("TransactionEntity", "StrTransactionType", "strTransactionType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
            Me.AddElementFieldMapping("TransactionEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 5)
            Me.AddElementFieldMapping("TransactionEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
            ' DecQty and DecCost are Doubles, so sums drift by floating-point rounding. For
            ' example, quantities 0.1 and 0.2 add to 0.30000000000000004, not 0.3, which matters
            ' when comparing totals for equality.
            Me.AddElementFieldMapping("TransactionEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
            Me.AddElementFieldMapping("TransactionEntity", "DecCost", "decCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
            Me.AddElementFieldMapping("TransactionEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 9)
            ' Here the audit columns are non-nullable, unlike the same columns in SysOptionEntity
            ' and SystemOptionsEntity, so a transaction row must carry the entry date, user name,
            ' terminal name and version.
            Me.AddElementFieldMapping("TransactionEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
            Me.AddElementFieldMapping("TransactionEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
            Me.AddElementFieldMapping("TransactionEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 12)
            Me.AddElementFieldMapping("TransactionEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 13)
        End Sub

        ''' <summary>Inits TransactionTypeEntity's mappings</summary>
        Private Sub InitTransactionTypeEntityMappings()
            ' Five fields, indexes 0 through 4. StrTransactionType has the same 40-character
            ' length as in TransactionEntity, so a value that fits one also fits the other.
            Me.AddElementMapping("TransactionTypeEntity", "NewDB", "Default", "TransactionType", 5)
            Me.AddElementFieldMapping("TransactionTypeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' StrMenu and both description columns are nullable. Only CntId and StrTransactionType
            ' are required.
            Me.AddElementFieldMapping("TransactionTypeEntity", "StrMenu", "strMenu", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("TransactionTypeEntity", "StrTransactionType", "strTransactionType", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
            Me.AddElementFieldMapping("TransactionTypeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
            Me.AddElementFieldMapping("TransactionTypeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
        End Sub

        ''' <summary>Inits UnitOfMeasurementEntity's mappings</summary>
        Private Sub InitUnitOfMeasurementEntityMappings()
            ' Nine fields, indexes 0 through 8, ending with the same five non-nullable audit
            ' columns as TransactionEntity.
            Me.AddElementMapping("UnitOfMeasurementEntity", "NewDB", "Default", "UnitOfMeasurement", 9)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            ' IntSort is a required plain Integer with no identity flag, so its ordering value is
            ' supplied by the caller.
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "StrUnitOfMeasurement", "strUnitOfMeasurement", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' StrUnitAbbreviation holds at most 3 characters: "pcs" fits, but "pcs." (4
            ' characters) exceeds the declared length.
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 3)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 4)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 5)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 6)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
            Me.AddElementFieldMapping("UnitOfMeasurementEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 8)
        End Sub

        ''' <summary>Inits UserEntity's mappings</summary>
        Private Sub InitUserEntityMappings()
            ' Ten fields, indexes 0 through 9, mapped to the table named "User".
            Me.AddElementMapping("UserEntity", "NewDB", "Default", "User", 10)
            Me.AddElementFieldMapping("UserEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            Me.AddElementFieldMapping("UserEntity", "StrLoginUsername", "strLoginUsername", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("UserEntity", "StrFullName", "strFullName", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 2)
            ' StrLoginPassword is an ordinary nullable 50-character Unicode text column with no
            ' type converter.
            Me.AddElementFieldMapping("UserEntity", "StrLoginPassword", "strLoginPassword", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 3)
            ' BlnLoginActive is non-nullable, so every user row stores an explicit true or false.
            Me.AddElementFieldMapping("UserEntity", "BlnLoginActive", "blnLoginActive", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 4)
            Me.AddElementFieldMapping("UserEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 5)
            Me.AddElementFieldMapping("UserEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 6)
            Me.AddElementFieldMapping("UserEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
            Me.AddElementFieldMapping("UserEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
            Me.AddElementFieldMapping("UserEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 9)
        End Sub

        ''' <summary>Inits VendorEntity's mappings</summary>
        Private Sub InitVendorEntityMappings()
            ' Forty fields, indexes 0 through 39, the largest mapping in this file. Inserting a
            ' column in the middle means renumbering every later index and raising this count.
            Me.AddElementMapping("VendorEntity", "NewDB", "Default", "Vendor", 40)
            Me.AddElementFieldMapping("VendorEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
            Me.AddElementFieldMapping("VendorEntity", "StrVendorId", "strVendorId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
            Me.AddElementFieldMapping("VendorEntity", "StrCompanyNameEn", "strCompanyNameEn", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 2)
            Me.AddElementFieldMapping("VendorEntity", "StrCompanyNameAr", "strCompanyNameAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 3)
            Me.AddElementFieldMapping("VendorEntity", "StrExpenseAccountId", "strExpenseAccountId", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(System.String), 4)
            Me.AddElementFieldMapping("VendorEntity", "StrAccountNoWithVendor", "strAccountNoWithVendor", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 5)
            Me.AddElementFieldMapping("VendorEntity", "StrContactName", "strContactName", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
            Me.AddElementFieldMapping("VendorEntity", "StrContactTitle", "strContactTitle", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
            Me.AddElementFieldMapping("VendorEntity", "StrAddress", "strAddress", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 8)
            Me.AddElementFieldMapping("VendorEntity", "StrCounty", "strCounty", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
            Me.AddElementFieldMapping("VendorEntity", "StrCity", "strCity", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 10)
            ' StrState is limited to 5 characters and StrZip to 12.
            Me.AddElementFieldMapping("VendorEntity", "StrState", "strState", True, CInt(OleDbType.VarWChar), 5, 0, 0, False, "", Nothing, GetType(System.String), 11)
            Me.AddElementFieldMapping("VendorEntity", "StrZip", "strZip", True, CInt(OleDbType.VarWChar), 12, 0, 0, False, "", Nothing, GetType(System.String), 12)
            Me.AddElementFieldMapping("VendorEntity", "StrCountry", "strCountry", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 13)
            Me.AddElementFieldMapping("VendorEntity", "StrPhone", "strPhone", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 14)
            Me.AddElementFieldMapping("VendorEntity", "StrFax", "strFax", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 15)
            Me.AddElementFieldMapping("VendorEntity", "StrEmail", "strEmail", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
            ' MemWebSite, StrNotes and StrDirections are nullable long-text columns with the same
            ' length as the other long-text fields here.
            Me.AddElementFieldMapping("VendorEntity", "MemWebSite", "memWebSite", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 17)
            Me.AddElementFieldMapping("VendorEntity", "StrVendorType", "strVendorType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 18)
            Me.AddElementFieldMapping("VendorEntity", "StrVendorGroup", "strVendorGroup", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 19)
            Me.AddElementFieldMapping("VendorEntity", "StrVendorRegion", "strVendorRegion", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 20)
            Me.AddElementFieldMapping("VendorEntity", "StrAltContact", "strAltContact", True, CInt(OleDbType.VarWChar), 30, 0, 0, False, "", Nothing, GetType(System.String), 21)
            Me.AddElementFieldMapping("VendorEntity", "StrNotes", "strNotes", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 22)
            Me.AddElementFieldMapping("VendorEntity", "StrDirections", "strDirections", True, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, "", Nothing, GetType(System.String), 23)
            Me.AddElementFieldMapping("VendorEntity", "StrTerms", "strTerms", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 24)
            ' DblCreditLimit is a required Double, whereas DecOpeningBalance and
            ' DtmOpeningBalanceDate are nullable, so a vendor can be stored with no opening
            ' balance but never without a credit limit.
            Me.AddElementFieldMapping("VendorEntity", "DblCreditLimit", "dblCreditLimit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 25)
            Me.AddElementFieldMapping("VendorEntity", "StrShipVia", "strShipVia", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 26)
            Me.AddElementFieldMapping("VendorEntity", "StrSpecialize", "strSpecialize", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 27)
            Me.AddElementFieldMapping("VendorEntity", "StrManager", "strManager", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 28)
            ' StrCurrencyId holds at most 3 characters.
            Me.AddElementFieldMapping("VendorEntity", "StrCurrencyId", "strCurrencyId", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 29)
            Me.AddElementFieldMapping("VendorEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 30)
            Me.AddElementFieldMapping("VendorEntity", "DecOpeningBalance", "decOpeningBalance", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 31)
            Me.AddElementFieldMapping("VendorEntity", "DtmOpeningBalanceDate", "dtmOpeningBalanceDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 32)
            ' BlnAllocated and DecAmountAllocated are both non-nullable, so an allocation flag and
            ' amount are always present, even when the amount is 0.
            Me.AddElementFieldMapping("VendorEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 33)
            Me.AddElementFieldMapping("VendorEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 34)
            ' From here on, the trailing four audit columns and SintRecVer are required for
            ' vendors, matching TransactionEntity, UnitOfMeasurementEntity and UserEntity.
            Me.AddElementFieldMapping("VendorEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 35)
            Me.AddElementFieldMapping("VendorEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 36)
            Me.AddElementFieldMapping("VendorEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 37)
            Me.AddElementFieldMapping("VendorEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 38)
            ' Index 39 is the last one, one less than the count of 40 passed to AddElementMapping.
            Me.AddElementFieldMapping("VendorEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 39)
        End Sub

    End Class
End Namespace
