' Registers LLBLGen Pro field metadata for thirteen entities, from the SysCounter, Sys* and
' SystemOptions tables through Transaction, TransactionType, UnitOfMeasurement, User, Vendor and
' VendorCreditMemo. There is one Init method per entity and one AddElementFieldInfo call per
' field. Each call passes, in order, the entity name, the field name, the .NET type, then the
' primary-key, foreign-key, read-only and nullable flags, the field's slot in that entity's
' FieldIndex enum, and finally max length, scale and precision. The methods keep no state of their
' own. Each writes into the metadata held by the inherited FieldInfoProviderBase, and being
' Private they can only be run from code in FieldInfoProviderCore.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization
Imports System.Data.SqlTypes

Namespace HelperClasses

    Partial Friend Class FieldInfoProviderCore
        Inherits FieldInfoProviderBase

#Region "InitClass code"

		''' <summary>
		''' Registers the SysCounterEntity fields. The key is StrCounter, not CntId: CntId is
		''' flagged read-only but its primary-key flag is False, so the entity's identity as
		''' declared to the ORM is the 50-character counter name.
		''' </summary>
		Private Sub InitSysCounterEntityInfos()
			' Read the four flags left to right as primary key, foreign key, read-only and
			' nullable. CntId is False, False, True, False, giving a non-null read-only Int32. The
			' trailing 0, 0, 10 are max length, scale and precision, and 10 is the digit count of
			' Int32.MaxValue, 2,147,483,647.
			AddElementFieldInfo("SysCounterEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(SysCounterFieldIndex.CntId), 0, 0, 10)
			' A nullable value-type column pairs System.Nullable(Of Int32) with a True nullable
			' flag. Every value-type row in this file keeps the type and the flag in step, so
			' changing one without the other makes the declared type disagree with the flag.
			AddElementFieldInfo("SysCounterEntity", "IntFiscalYear", GetType(System.Nullable(Of System.Int32)), False, False, False, True, CInt(SysCounterFieldIndex.IntFiscalYear), 0, 0, 10)
			' Here the first flag is True, which is what makes StrCounter the key. A string key is
			' capped by its max length, 50 characters.
			AddElementFieldInfo("SysCounterEntity", "StrCounter", GetType(System.String), True, False, False, False, CInt(SysCounterFieldIndex.StrCounter), 50, 0, 0)
			' StrStandardPrefix, StrPrefix and StrSuffix each allow 5 characters, StrFormat 30 and
			' StrFormattedCounter 40. For strings, nullability is carried only by the flag,
			' because the type is String either way.
			AddElementFieldInfo("SysCounterEntity", "StrStandardPrefix", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrStandardPrefix), 5, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrFormat", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrFormat), 30, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrPrefix", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrPrefix), 5, 0, 0)
			' IntStartNo and IntCurrentNo are declared as plain non-nullable Int32, so every
			' counter row carries both numbers.
			AddElementFieldInfo("SysCounterEntity", "IntStartNo", GetType(System.Int32), False, False, False, False, CInt(SysCounterFieldIndex.IntStartNo), 0, 0, 10)
			AddElementFieldInfo("SysCounterEntity", "IntCurrentNo", GetType(System.Int32), False, False, False, False, CInt(SysCounterFieldIndex.IntCurrentNo), 0, 0, 10)
			AddElementFieldInfo("SysCounterEntity", "StrSuffix", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrSuffix), 5, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrFormattedCounter", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrFormattedCounter), 40, 0, 0)
			' StrLocationId and StrEmployeeId are optional 40-character strings and are not
			' flagged as foreign keys.
			AddElementFieldInfo("SysCounterEntity", "StrLocationId", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrLocationId), 40, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrEmployeeId", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrEmployeeId), 40, 0, 0)
			' The lock date, lock user, lock terminal and GuidLock are all nullable here, so a
			' counter row can exist with no lock details. In SysTableLockEntity the same-named
			' fields are all non-null.
			AddElementFieldInfo("SysCounterEntity", "DtmLockedDateEntered", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(SysCounterFieldIndex.DtmLockedDateEntered), 0, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrLockedUserName", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrLockedUserName), 50, 0, 0)
			AddElementFieldInfo("SysCounterEntity", "StrLockedTerminalName", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.StrLockedTerminalName), 50, 0, 0)
			' GuidLock is a 255-character string on this entity, whereas SysTableLockEntity
			' declares its GuidLock as Byte(). Code moving a lock value between the two entities
			' therefore has to convert between text and bytes.
			AddElementFieldInfo("SysCounterEntity", "GuidLock", GetType(System.String), False, False, False, True, CInt(SysCounterFieldIndex.GuidLock), 255, 0, 0)
            ' Every Boolean row in this file uses 2 as max length with scale and precision 0, and
            ' none is nullable, so BlnTransaction needs a value on every counter row.
            AddElementFieldInfo("SysCounterEntity", "BlnTransaction", GetType(System.Boolean), False, False, False, False, CInt(SysCounterFieldIndex.BlnTransaction), 2, 0, 0)
        End Sub
		''' <summary>
		''' SysMessageEntity keys on the 40-character StrMessageId. The En and Ar texts are each
		''' optional and capped at 250 characters, so a message can be stored with only one language
		''' filled.
		''' </summary>
		Private Sub InitSysMessageEntityInfos()
			AddElementFieldInfo("SysMessageEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(SysMessageFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("SysMessageEntity", "StrMessageId", GetType(System.String), True, False, False, False, CInt(SysMessageFieldIndex.StrMessageId), 40, 0, 0)
			AddElementFieldInfo("SysMessageEntity", "StrMessageEn", GetType(System.String), False, False, False, True, CInt(SysMessageFieldIndex.StrMessageEn), 250, 0, 0)
			AddElementFieldInfo("SysMessageEntity", "StrMessageAr", GetType(System.String), False, False, False, True, CInt(SysMessageFieldIndex.StrMessageAr), 250, 0, 0)
		End Sub
		''' <summary>
		''' SysOptionEntity keys on the 40-character StrKeyId. StrDescriptionEn is required while
		''' StrDescriptionAr is optional, the reverse of how strictly SysMessageEntity treats its En
		''' text.
		''' </summary>
		Private Sub InitSysOptionEntityInfos()
			AddElementFieldInfo("SysOptionEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(SysOptionFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("SysOptionEntity", "StrKeyId", GetType(System.String), True, False, False, False, CInt(SysOptionFieldIndex.StrKeyId), 40, 0, 0)
			AddElementFieldInfo("SysOptionEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False, CInt(SysOptionFieldIndex.StrDescriptionEn), 250, 0, 0)
			AddElementFieldInfo("SysOptionEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, CInt(SysOptionFieldIndex.StrDescriptionAr), 250, 0, 0)
			' XmlValue is a nullable string with max length 536870911. This file gives that same
			' length to its other long text fields, such as the report definitions and the vendor
			' notes.
			AddElementFieldInfo("SysOptionEntity", "XmlValue", GetType(System.String), False, False, False, True, CInt(SysOptionFieldIndex.XmlValue), 536870911, 0, 0)
			' SintRecVer is an Int16 with precision 5, matching the five digits of Int16.MaxValue,
			' 32,767. It is non-null in every entity in this file that has it.
			AddElementFieldInfo("SysOptionEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(SysOptionFieldIndex.SintRecVer), 0, 0, 5)
			' Unlike the Transaction, UnitOfMeasurement, User, Vendor and VendorCreditMemo
			' entities, the option entities declare DtmDateEntered, StrUserName, StrTerminalName
			' and StrVer nullable. Code reading these shared columns cannot assume they are set on
			' option rows.
			AddElementFieldInfo("SysOptionEntity", "DtmDateEntered", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(SysOptionFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("SysOptionEntity", "StrUserName", GetType(System.String), False, False, False, True, CInt(SysOptionFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("SysOptionEntity", "StrTerminalName", GetType(System.String), False, False, False, True, CInt(SysOptionFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("SysOptionEntity", "StrVer", GetType(System.String), False, False, False, True, CInt(SysOptionFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' SysReportEntity keys on a 200-character StrReportId, while StrBaseReportId allows only
		''' 40. A report id longer than 40 characters, for example one of 41, does not fit in
		''' another report's StrBaseReportId.
		''' </summary>
		Private Sub InitSysReportEntityInfos()
			AddElementFieldInfo("SysReportEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(SysReportFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("SysReportEntity", "StrReportId", GetType(System.String), True, False, False, False, CInt(SysReportFieldIndex.StrReportId), 200, 0, 0)
			AddElementFieldInfo("SysReportEntity", "StrBaseReportId", GetType(System.String), False, False, False, True, CInt(SysReportFieldIndex.StrBaseReportId), 40, 0, 0)
			' Both report definitions and both report names are nullable and use the long
			' 536870911 length. The names are therefore declared as long as the definitions.
			AddElementFieldInfo("SysReportEntity", "StrReportDefinitionEn", GetType(System.String), False, False, False, True, CInt(SysReportFieldIndex.StrReportDefinitionEn), 536870911, 0, 0)
			AddElementFieldInfo("SysReportEntity", "StrReportDefinitionAr", GetType(System.String), False, False, False, True, CInt(SysReportFieldIndex.StrReportDefinitionAr), 536870911, 0, 0)
			AddElementFieldInfo("SysReportEntity", "StrReportNameEn", GetType(System.String), False, False, False, True, CInt(SysReportFieldIndex.StrReportNameEn), 536870911, 0, 0)
			AddElementFieldInfo("SysReportEntity", "StrReportNameAr", GetType(System.String), False, False, False, True, CInt(SysReportFieldIndex.StrReportNameAr), 536870911, 0, 0)
			' BlnSystemReport and BlnDefaultReport are required, non-nullable flags on every
			' report row.
			AddElementFieldInfo("SysReportEntity", "BlnSystemReport", GetType(System.Boolean), False, False, False, False, CInt(SysReportFieldIndex.BlnSystemReport), 2, 0, 0)
			AddElementFieldInfo("SysReportEntity", "BlnDefaultReport", GetType(System.Boolean), False, False, False, False, CInt(SysReportFieldIndex.BlnDefaultReport), 2, 0, 0)
		End Sub
		''' <summary>
		''' SysTableLockEntity and TransactionEntity are the only entities here whose primary key is
		''' CntId itself. Every field of this entity is non-null.
		''' </summary>
		Private Sub InitSysTableLockEntityInfos()
			' CntId is flagged as both key and read-only, so the key value comes from the column
			' rather than from code setting it.
			AddElementFieldInfo("SysTableLockEntity", "CntId", GetType(System.Int32), True, False, True, False, CInt(SysTableLockFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("SysTableLockEntity", "StrTableName", GetType(System.String), False, False, False, False, CInt(SysTableLockFieldIndex.StrTableName), 150, 0, 0)
			' StrTableName (150 characters) and IntTableId are both required, as are the lock
			' date, user, terminal and GuidLock that follow.
			AddElementFieldInfo("SysTableLockEntity", "IntTableId", GetType(System.Int32), False, False, False, False, CInt(SysTableLockFieldIndex.IntTableId), 0, 0, 10)
			AddElementFieldInfo("SysTableLockEntity", "DtmLockedDateEntered", GetType(System.DateTime), False, False, False, False, CInt(SysTableLockFieldIndex.DtmLockedDateEntered), 0, 0, 0)
			AddElementFieldInfo("SysTableLockEntity", "StrLockedUserName", GetType(System.String), False, False, False, False, CInt(SysTableLockFieldIndex.StrLockedUserName), 50, 0, 0)
			AddElementFieldInfo("SysTableLockEntity", "StrLockedTerminalName", GetType(System.String), False, False, False, False, CInt(SysTableLockFieldIndex.StrLockedTerminalName), 50, 0, 0)
			' GuidLock is the only Byte() field in the file and carries max length 1073741823, the
			' largest length used here.
			AddElementFieldInfo("SysTableLockEntity", "GuidLock", GetType(System.Byte()), False, False, False, False, CInt(SysTableLockFieldIndex.GuidLock), 1073741823, 0, 0)
		End Sub
		''' <summary>
		''' SystemOptionsEntity keys on the 250-character StrOptionDescription. It offers four
		''' setting fields of different types: String, Double, Boolean and DateTime.
		''' </summary>
		Private Sub InitSystemOptionsEntityInfos()
			AddElementFieldInfo("SystemOptionsEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(SystemOptionsFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("SystemOptionsEntity", "StrOptionDescription", GetType(System.String), True, False, False, False, CInt(SystemOptionsFieldIndex.StrOptionDescription), 250, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "StrOptionSetting", GetType(System.String), False, False, False, True, CInt(SystemOptionsFieldIndex.StrOptionSetting), 250, 0, 0)
			' DecOptionSetting is declared as Nullable(Of Double) with scale 0 and precision 15,
			' the same values every Double row in this file uses.
			AddElementFieldInfo("SystemOptionsEntity", "DecOptionSetting", GetType(System.Nullable(Of System.Double)), False, False, False, True, CInt(SystemOptionsFieldIndex.DecOptionSetting), 0, 0, 15)
			' Of the four setting fields only BlnOptionSetting is non-nullable, so every option
			' row holds a Boolean whatever the other settings hold.
			AddElementFieldInfo("SystemOptionsEntity", "BlnOptionSetting", GetType(System.Boolean), False, False, False, False, CInt(SystemOptionsFieldIndex.BlnOptionSetting), 2, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "DtmOptionSetting", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(SystemOptionsFieldIndex.DtmOptionSetting), 0, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(SystemOptionsFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("SystemOptionsEntity", "DtmDateEntered", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(SystemOptionsFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "StrUserName", GetType(System.String), False, False, False, True, CInt(SystemOptionsFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "StrTerminalName", GetType(System.String), False, False, False, True, CInt(SystemOptionsFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("SystemOptionsEntity", "StrVer", GetType(System.String), False, False, False, True, CInt(SystemOptionsFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' TransactionEntity declares every field non-nullable and none as a foreign key.
		''' StrTransactionType and StrWarehouseId are plain 40-character strings, and StrProductId
		''' allows 25.
		''' </summary>
		Private Sub InitTransactionEntityInfos()
			' Here CntId is key, read-only and non-null at once, so this entity is identified by
			' its numeric id rather than by StrTransactionId.
			AddElementFieldInfo("TransactionEntity", "CntId", GetType(System.Int32), True, False, True, False, CInt(TransactionFieldIndex.CntId), 0, 0, 10)
			' DtmDate and DtmPostDate are both required plain DateTime values.
			' VendorCreditMemoEntity, by contrast, declares its DtmPostedDate nullable.
			AddElementFieldInfo("TransactionEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(TransactionFieldIndex.DtmDate), 0, 0, 0)
			AddElementFieldInfo("TransactionEntity", "DtmPostDate", GetType(System.DateTime), False, False, False, False, CInt(TransactionFieldIndex.DtmPostDate), 0, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrTransactionId", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrTransactionId), 40, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrTransactionType", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrTransactionType), 40, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrWarehouseId", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrWarehouseId), 40, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrProductId", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrProductId), 25, 0, 0)
			' DecQty and DecCost are required Doubles with scale 0 and precision 15.
			AddElementFieldInfo("TransactionEntity", "DecQty", GetType(System.Double), False, False, False, False, CInt(TransactionFieldIndex.DecQty), 0, 0, 15)
			AddElementFieldInfo("TransactionEntity", "DecCost", GetType(System.Double), False, False, False, False, CInt(TransactionFieldIndex.DecCost), 0, 0, 15)
			' The five audit fields from here on are all required on this entity: SintRecVer,
			' DtmDateEntered, StrUserName (50), StrTerminalName (50) and StrVer (10).
			AddElementFieldInfo("TransactionEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(TransactionFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("TransactionEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(TransactionFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("TransactionEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(TransactionFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' TransactionTypeEntity keys on StrTransactionType, which has the same 40-character length
		''' as TransactionEntity.StrTransactionType. That Transaction field is not flagged as a
		''' foreign key.
		''' </summary>
		Private Sub InitTransactionTypeEntityInfos()
			AddElementFieldInfo("TransactionTypeEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(TransactionTypeFieldIndex.CntId), 0, 0, 10)
			' StrMenu (50 characters) and both descriptions (100 each) are optional. Only the key
			' and the read-only CntId are required.
			AddElementFieldInfo("TransactionTypeEntity", "StrMenu", GetType(System.String), False, False, False, True, CInt(TransactionTypeFieldIndex.StrMenu), 50, 0, 0)
			AddElementFieldInfo("TransactionTypeEntity", "StrTransactionType", GetType(System.String), True, False, False, False, CInt(TransactionTypeFieldIndex.StrTransactionType), 40, 0, 0)
			AddElementFieldInfo("TransactionTypeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True, CInt(TransactionTypeFieldIndex.StrDescriptionEn), 100, 0, 0)
			AddElementFieldInfo("TransactionTypeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, CInt(TransactionTypeFieldIndex.StrDescriptionAr), 100, 0, 0)
		End Sub
		''' <summary>
		''' UnitOfMeasurementEntity keys on the 150-character StrUnitOfMeasurement name.
		''' StrUnitAbbreviation allows only 3 characters, so a 4-letter abbreviation does not fit.
		''' </summary>
		Private Sub InitUnitOfMeasurementEntityInfos()
			AddElementFieldInfo("UnitOfMeasurementEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(UnitOfMeasurementFieldIndex.CntId), 0, 0, 10)
			' IntSort is a required Int32 with precision 10.
			AddElementFieldInfo("UnitOfMeasurementEntity", "IntSort", GetType(System.Int32), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.IntSort), 0, 0, 10)
			AddElementFieldInfo("UnitOfMeasurementEntity", "StrUnitOfMeasurement", GetType(System.String), True, False, False, False, CInt(UnitOfMeasurementFieldIndex.StrUnitOfMeasurement), 150, 0, 0)
			AddElementFieldInfo("UnitOfMeasurementEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, CInt(UnitOfMeasurementFieldIndex.StrUnitAbbreviation), 3, 0, 0)
			AddElementFieldInfo("UnitOfMeasurementEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("UnitOfMeasurementEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("UnitOfMeasurementEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("UnitOfMeasurementEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("UnitOfMeasurementEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(UnitOfMeasurementFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' UserEntity keys on StrLoginUsername (50 characters). StrFullName and StrLoginPassword
		''' are optional, and BlnLoginActive is a required flag.
		''' </summary>
		Private Sub InitUserEntityInfos()
			AddElementFieldInfo("UserEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(UserFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("UserEntity", "StrLoginUsername", GetType(System.String), True, False, False, False, CInt(UserFieldIndex.StrLoginUsername), 50, 0, 0)
			AddElementFieldInfo("UserEntity", "StrFullName", GetType(System.String), False, False, False, True, CInt(UserFieldIndex.StrFullName), 150, 0, 0)
			' StrLoginPassword is declared as a nullable string of at most 50 characters, so any
			' value stored here must fit that length.
			AddElementFieldInfo("UserEntity", "StrLoginPassword", GetType(System.String), False, False, False, True, CInt(UserFieldIndex.StrLoginPassword), 50, 0, 0)
			AddElementFieldInfo("UserEntity", "BlnLoginActive", GetType(System.Boolean), False, False, False, False, CInt(UserFieldIndex.BlnLoginActive), 2, 0, 0)
			AddElementFieldInfo("UserEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(UserFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("UserEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(UserFieldIndex.DtmDateEntered), 0, 0, 0)
			' StrUserName is a separate column from the key StrLoginUsername, though both allow 50
			' characters.
			AddElementFieldInfo("UserEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(UserFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("UserEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(UserFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("UserEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(UserFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' VendorEntity keys on the 40-character StrVendorId. VendorCreditMemoEntity.StrVendorId
		''' has the same length and is flagged there as a foreign key.
		''' </summary>
		Private Sub InitVendorEntityInfos()
			AddElementFieldInfo("VendorEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(VendorFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("VendorEntity", "StrVendorId", GetType(System.String), True, False, False, False, CInt(VendorFieldIndex.StrVendorId), 40, 0, 0)
			' StrCompanyNameEn is the only required text among the vendor's descriptive fields.
			' The Ar name and all contact and address fields are nullable.
			AddElementFieldInfo("VendorEntity", "StrCompanyNameEn", GetType(System.String), False, False, False, False, CInt(VendorFieldIndex.StrCompanyNameEn), 150, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrCompanyNameAr", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrCompanyNameAr), 150, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrExpenseAccountId", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrExpenseAccountId), 20, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrAccountNoWithVendor", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrAccountNoWithVendor), 50, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrContactName", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrContactName), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrContactTitle", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrContactTitle), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrAddress", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrAddress), 100, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrCounty", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrCounty), 50, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrCity", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrCity), 25, 0, 0)
			' StrState allows only 5 characters and StrZip 12, the tightest limits among the
			' address fields.
			AddElementFieldInfo("VendorEntity", "StrState", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrState), 5, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrZip", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrZip), 12, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrCountry", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrCountry), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrPhone", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrPhone), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrFax", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrFax), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrEmail", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrEmail), 50, 0, 0)
			' MemWebSite, StrNotes and StrDirections use the long 536870911 length and are
			' nullable.
			AddElementFieldInfo("VendorEntity", "MemWebSite", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.MemWebSite), 536870911, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrVendorType", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrVendorType), 150, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrVendorGroup", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrVendorGroup), 150, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrVendorRegion", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrVendorRegion), 150, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrAltContact", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrAltContact), 30, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrNotes", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrNotes), 536870911, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrDirections", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrDirections), 536870911, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrTerms", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrTerms), 25, 0, 0)
			' DblCreditLimit is a required Double, while DecOpeningBalance and
			' DtmOpeningBalanceDate further down are both nullable.
			AddElementFieldInfo("VendorEntity", "DblCreditLimit", GetType(System.Double), False, False, False, False, CInt(VendorFieldIndex.DblCreditLimit), 0, 0, 15)
			AddElementFieldInfo("VendorEntity", "StrShipVia", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrShipVia), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrSpecialize", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrSpecialize), 50, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrManager", GetType(System.String), False, False, False, True, CInt(VendorFieldIndex.StrManager), 25, 0, 0)
			' StrCurrencyId and StrAccountId are the vendor's only foreign keys, and both are
			' nullable, so a vendor row can be declared without a currency or account.
			' VendorCreditMemoEntity.StrCurrencyId, by contrast, is required and not flagged as a
			' foreign key. Both are 3 characters long.
			AddElementFieldInfo("VendorEntity", "StrCurrencyId", GetType(System.String), False, True, False, True, CInt(VendorFieldIndex.StrCurrencyId), 3, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrAccountId", GetType(System.String), False, True, False, True, CInt(VendorFieldIndex.StrAccountId), 25, 0, 0)
			AddElementFieldInfo("VendorEntity", "DecOpeningBalance", GetType(System.Nullable(Of System.Double)), False, False, False, True, CInt(VendorFieldIndex.DecOpeningBalance), 0, 0, 15)
			AddElementFieldInfo("VendorEntity", "DtmOpeningBalanceDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(VendorFieldIndex.DtmOpeningBalanceDate), 0, 0, 0)
			' BlnAllocated and DecAmountAllocated match the same-named pair on
			' VendorCreditMemoEntity in type and nullability; both are required here too.
			AddElementFieldInfo("VendorEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(VendorFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("VendorEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(VendorFieldIndex.DecAmountAllocated), 0, 0, 15)
			AddElementFieldInfo("VendorEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(VendorFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("VendorEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(VendorFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(VendorFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(VendorFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("VendorEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(VendorFieldIndex.StrVer), 10, 0, 0)
		End Sub
		''' <summary>
		''' VendorCreditMemoEntity keys on the 40-character StrVendorCreditMemoId and has two
		''' foreign keys, StrVendorId and StrCreditMemoPurposeId. Its amount and status fields are
		''' all non-null.
		''' </summary>
		Private Sub InitVendorCreditMemoEntityInfos()
			AddElementFieldInfo("VendorCreditMemoEntity", "CntId", GetType(System.Int32), False, False, True, False, CInt(VendorCreditMemoFieldIndex.CntId), 0, 0, 10)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrVendorCreditMemoId", GetType(System.String), True, False, False, False, CInt(VendorCreditMemoFieldIndex.StrVendorCreditMemoId), 40, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DtmDate), 0, 0, 0)
			' StrVendorId and StrCreditMemoPurposeId are the only fields here flagged as foreign
			' keys, and both are non-nullable. Purpose ids are limited to 25 characters.
			AddElementFieldInfo("VendorCreditMemoEntity", "StrVendorId", GetType(System.String), False, True, False, False, CInt(VendorCreditMemoFieldIndex.StrVendorId), 40, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrCreditMemoPurposeId", GetType(System.String), False, True, False, False, CInt(VendorCreditMemoFieldIndex.StrCreditMemoPurposeId), 25, 0, 0)
			' StrCurrencyId is required here but, unlike VendorEntity.StrCurrencyId, is not
			' flagged as a foreign key.
			AddElementFieldInfo("VendorCreditMemoEntity", "StrCurrencyId", GetType(System.String), False, False, False, False, CInt(VendorCreditMemoFieldIndex.StrCurrencyId), 3, 0, 0)
			' DecExchangeRate, DecAmountRate and DecAmount are each required Doubles with
			' precision 15.
			AddElementFieldInfo("VendorCreditMemoEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DecExchangeRate), 0, 0, 15)
			AddElementFieldInfo("VendorCreditMemoEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DecAmountRate), 0, 0, 15)
			AddElementFieldInfo("VendorCreditMemoEntity", "DecAmount", GetType(System.Double), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DecAmount), 0, 0, 15)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrRemarks", GetType(System.String), False, False, False, True, CInt(VendorCreditMemoFieldIndex.StrRemarks), 255, 0, 0)
			' BlnPosted is required, but DtmPostedDate and StrGeneralLedgerId are nullable, so an
			' unposted memo can carry no date or ledger id.
			AddElementFieldInfo("VendorCreditMemoEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, CInt(VendorCreditMemoFieldIndex.BlnPosted), 2, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, CInt(VendorCreditMemoFieldIndex.DtmPostedDate), 0, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, CInt(VendorCreditMemoFieldIndex.StrGeneralLedgerId), 40, 0, 0)
			' The reconciled, allocated and void flags and the two amount fields paired with them
			' are all required.
			AddElementFieldInfo("VendorCreditMemoEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False, CInt(VendorCreditMemoFieldIndex.BlnReconciled), 2, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DecAmountReconciled), 0, 0, 15)
			AddElementFieldInfo("VendorCreditMemoEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, CInt(VendorCreditMemoFieldIndex.BlnAllocated), 2, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DecAmountAllocated), 0, 0, 15)
			AddElementFieldInfo("VendorCreditMemoEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, CInt(VendorCreditMemoFieldIndex.BlnVoid), 2, 0, 0)
			' The closing audit fields follow the layout shared with the other entities: Int16
			' SintRecVer, DtmDateEntered, StrUserName and StrTerminalName at 50, and StrVer at 10,
			' all required on this entity.
			AddElementFieldInfo("VendorCreditMemoEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, CInt(VendorCreditMemoFieldIndex.SintRecVer), 0, 0, 5)
			AddElementFieldInfo("VendorCreditMemoEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, CInt(VendorCreditMemoFieldIndex.DtmDateEntered), 0, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrUserName", GetType(System.String), False, False, False, False, CInt(VendorCreditMemoFieldIndex.StrUserName), 50, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrTerminalName", GetType(System.String), False, False, False, False, CInt(VendorCreditMemoFieldIndex.StrTerminalName), 50, 0, 0)
			AddElementFieldInfo("VendorCreditMemoEntity", "StrVer", GetType(System.String), False, False, False, False, CInt(VendorCreditMemoFieldIndex.StrVer), 10, 0, 0)
		End Sub

#End Region

	End Class
End Namespace
