' Hands out LLBLGen Pro EntityField objects, one shared read-only property per column, for each of
' nine entities. Every property works the same way: it passes one member of its entity's own
' FieldIndex enum to EntityFieldFactory.Create, which comes in through the Imports below, and
' converts the result to EntityField with CType. No class holds fields, caches results or runs
' setup code, so the properties can be read in any order and from anywhere. Each read makes a new
' factory call. Callers use the returned objects wherever the library takes an entity field
' instead of building one from an index themselves.
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>Field Creation Class for entity SysCounterEntity</summary>
    Public Class SysCounterFields
        ''' <summary>
        ''' Each of the seventeen properties in SysCounterFields follows this pattern: a
        ''' SysCounterFieldIndex member goes to EntityFieldFactory.Create, and the result is
        ''' converted to EntityField. The Get body keeps no copy, so reading CntId twice makes two
        ''' separate Create calls. If a caller wants to reuse one returned object, the caller has to
        ''' hold on to it.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                ' CType throws InvalidCastException at run time if the factory returns an object
                ' that is not an EntityField. It passes Nothing through unchanged, so a null from
                ' the factory shows up only later, where the field is used, not here.
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property IntFiscalYear() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                ' Only the enum member passed to the factory decides which column this field
                ' describes. Every member has the same enum type, so pointing this line at another
                ' SysCounterFieldIndex member would quietly repoint IntFiscalYear, with no compile
                ' error.
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.IntFiscalYear), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrCounter() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrCounter), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrStandardPrefix() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrStandardPrefix), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrFormat() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrFormat), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrPrefix() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrPrefix), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' IntStartNo and IntCurrentNo sit side by side, but these properties set no relation
        ''' between the two values. They only return field objects, and any rule tying the values
        ''' together is enforced elsewhere, if at all.
        ''' </summary>
        Public Shared ReadOnly Property IntStartNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.IntStartNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property IntCurrentNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.IntCurrentNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrSuffix() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrSuffix), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' This property returns a field description only. It reads no data and formats nothing, so
        ''' any building of a formatted counter value happens in whatever code uses this field.
        ''' </summary>
        Public Shared ReadOnly Property StrFormattedCounter() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrFormattedCounter), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrLocationId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrLocationId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrEmployeeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' DtmLockedDateEntered, StrLockedUserName, StrLockedTerminalName and GuidLock also appear,
        ''' with the same names, in SysTableLockFields. The copies here pass SysCounterFieldIndex
        ''' members, so they belong to SysCounterEntity and cannot stand in for the SysTableLock
        ''' ones.
        ''' </summary>
        Public Shared ReadOnly Property DtmLockedDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.DtmLockedDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrLockedUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrLockedUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrLockedTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.StrLockedTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' GuidLock, like its neighbours, does no locking itself. Reading it only yields a field
        ''' object, and checking or setting the column's value is left to the code that uses it.
        ''' </summary>
        Public Shared ReadOnly Property GuidLock() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.GuidLock), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' BlnTransaction is the last SysCounterFields property. The class has no fields or
        ''' constructor logic, so nothing has to run before any of its properties is read.
        ''' </summary>
        Public Shared ReadOnly Property BlnTransaction() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysCounterFieldIndex.BlnTransaction), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity SysMessageEntity</summary>
    Public Class SysMessageFields
        ''' <summary>
        ''' SysMessageFields has four properties, all built from SysMessageFieldIndex. This CntId
        ''' and SysCounterFields.CntId share only a name: the enum passed to the factory differs, so
        ''' each field belongs to its own entity.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysMessageFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' Renaming this property would leave the column it describes unchanged, because only the
        ''' SysMessageFieldIndex member decides the column. Changing that member would repoint the
        ''' property with no other change needed.
        ''' </summary>
        Public Shared ReadOnly Property StrMessageId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysMessageFieldIndex.StrMessageId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' StrMessageEn and StrMessageAr come from two separate enum members. Nothing here chooses
        ''' between them, so callers must name the one they want.
        ''' </summary>
        Public Shared ReadOnly Property StrMessageEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysMessageFieldIndex.StrMessageEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrMessageAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysMessageFieldIndex.StrMessageAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity SysOptionEntity</summary>
    Public Class SysOptionFields
        ''' <summary>
        ''' SysOptionFields covers ten columns through SysOptionFieldIndex. It is a different class
        ''' from SystemOptionsFields, which uses SystemOptionsFieldIndex, so picking the wrong one
        ''' of these similarly named classes still compiles but targets another entity.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrKeyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrKeyId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrDescriptionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrDescriptionEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrDescriptionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrDescriptionAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' XmlValue does no parsing or checking of the column's contents. It only asks the factory
        ''' for the field, and any handling of that data belongs to the caller.
        ''' </summary>
        Public Shared ReadOnly Property XmlValue() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.XmlValue), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer recur in this order
        ''' in SysOptionFields, SystemOptionsFields, TransactionFields and UnitOfMeasurementFields.
        ''' Each copy passes its own class's enum, so the name alone does not show which entity a
        ''' field belongs to.
        ''' </summary>
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysOptionFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity SysReportEntity</summary>
    Public Class SysReportFields
        ''' <summary>
        ''' SysReportFields exposes nine properties over SysReportFieldIndex. As everywhere in this
        ''' file, each Get is independent of the others, and none depends on another having been
        ''' read first.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrReportId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrReportId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' StrBaseReportId and StrReportId are distinct fields from distinct enum members. These
        ''' properties set no link between the two columns, so any relation between them is kept
        ''' elsewhere.
        ''' </summary>
        Public Shared ReadOnly Property StrBaseReportId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrBaseReportId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' The report definition and the report name each come as a pair of properties, four in
        ''' all. Each passes its own SysReportFieldIndex member, so they are four independent
        ''' fields, not one field with variants.
        ''' </summary>
        Public Shared ReadOnly Property StrReportDefinitionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrReportDefinitionEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrReportDefinitionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrReportDefinitionAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrReportNameEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrReportNameEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrReportNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.StrReportNameAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' BlnSystemReport and BlnDefaultReport are separate fields. These properties impose no
        ''' rule between them, such as one value implying the other.
        ''' </summary>
        Public Shared ReadOnly Property BlnSystemReport() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.BlnSystemReport), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property BlnDefaultReport() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysReportFieldIndex.BlnDefaultReport), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity SysTableLockEntity</summary>
    Public Class SysTableLockFields
        ''' <summary>
        ''' SysTableLockFields has seven properties over SysTableLockFieldIndex, and they follow the
        ''' same factory-and-CType pattern as every other class here.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' StrTableName and IntTableId are two distinct columns. Nothing in these properties keeps
        ''' the two consistent with each other.
        ''' </summary>
        Public Shared ReadOnly Property StrTableName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.StrTableName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property IntTableId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.IntTableId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' These four properties mirror, by name, four in SysCounterFields. They pass
        ''' SysTableLockFieldIndex members, so they describe SysTableLockEntity columns, and a
        ''' filter built from them applies to that entity only.
        ''' </summary>
        Public Shared ReadOnly Property DtmLockedDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.DtmLockedDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrLockedUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.StrLockedUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrLockedTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.StrLockedTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property GuidLock() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SysTableLockFieldIndex.GuidLock), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity SystemOptionsEntity</summary>
    Public Class SystemOptionsFields
        ''' <summary>
        ''' SystemOptionsFields has eleven properties over SystemOptionsFieldIndex. Its CntId, like
        ''' every CntId in this file, is tied to its own entity through its own enum.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrOptionDescription() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.StrOptionDescription), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' StrOptionSetting, DecOptionSetting, BlnOptionSetting and DtmOptionSetting are four
        ''' distinct fields from four enum members. No property here selects one of them, so code
        ''' that reads an option must name the field it needs.
        ''' </summary>
        Public Shared ReadOnly Property StrOptionSetting() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.StrOptionSetting), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DecOptionSetting() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.DecOptionSetting), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property BlnOptionSetting() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.BlnOptionSetting), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmOptionSetting() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.DtmOptionSetting), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(SystemOptionsFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity TransactionEntity</summary>
    Public Class TransactionFields
        ''' <summary>
        ''' TransactionFields exposes fourteen properties over TransactionFieldIndex, which makes it
        ''' the second-largest class here after the seventeen of SysCounterFields.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.DtmDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' DtmDate and DtmPostDate are separate fields. These properties enforce no ordering or
        ''' other relation between the two dates.
        ''' </summary>
        Public Shared ReadOnly Property DtmPostDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.DtmPostDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrTransactionId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrTransactionId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' TransactionTypeFields also has a StrTransactionType. Each reads from its own enum, so
        ''' comparing TransactionFields.StrTransactionType with
        ''' TransactionTypeFields.StrTransactionType compares columns of two different entities.
        ''' </summary>
        Public Shared ReadOnly Property StrTransactionType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrTransactionType), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrWarehouseId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrProductId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' DecQty and DecCost are returned as separate fields. No product, total or other combined
        ''' value of them is formed here.
        ''' </summary>
        Public Shared ReadOnly Property DecQty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.DecQty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DecCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.DecCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity TransactionTypeEntity</summary>
    Public Class TransactionTypeFields
        ''' <summary>
        ''' TransactionTypeFields has five properties over TransactionTypeFieldIndex and no
        ''' audit-style group like the one in TransactionFields.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionTypeFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrMenu() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionTypeFieldIndex.StrMenu), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' This field shares its name with TransactionFields.StrTransactionType, but it passes
        ''' TransactionTypeFieldIndex, so the two return fields of different entities.
        ''' </summary>
        Public Shared ReadOnly Property StrTransactionType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionTypeFieldIndex.StrTransactionType), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrDescriptionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionTypeFieldIndex.StrDescriptionEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrDescriptionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(TransactionTypeFieldIndex.StrDescriptionAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class
    ''' <summary>Field Creation Class for entity UnitOfMeasurementEntity</summary>
    Public Class UnitOfMeasurementFields
        ''' <summary>
        ''' UnitOfMeasurementFields has nine properties over UnitOfMeasurementFieldIndex, and its
        ''' last five are the recurring group also found in three other classes.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property IntSort() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.IntSort), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        ''' <summary>
        ''' StrUnitOfMeasurement and StrUnitAbbreviation are independent fields. Nothing here
        ''' derives one from the other.
        ''' </summary>
        Public Shared ReadOnly Property StrUnitOfMeasurement() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.StrUnitOfMeasurement), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrUnitAbbreviation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.StrUnitAbbreviation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                ' If a new member is added to UnitOfMeasurementFieldIndex, this class gets no
                ' property for it until someone writes one that passes the new member to
                ' EntityFieldFactory.Create in the same way.
                Return CType(EntityFieldFactory.Create(UnitOfMeasurementFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
            End Get
        End Property
    End Class

End Namespace
