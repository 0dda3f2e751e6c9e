' Registers the persisted fields of nine entity types with the LLBLGen Pro runtime, one Init
' method per entity, each calling the inherited AddElementFieldInfo once per field. Each call
' records the field's name, .NET type, primary-key, foreign-key, read-only and nullable flags,
' zero-based position, maximum length, scale and precision. The methods share no state other than
' the field-info store kept by FieldInfoProviderBase. A lookup for an entity can find only the
' fields its Init method has added, and these Private methods run only when other members of
' FieldInfoProviderCore call them. Option Strict Off permits implicit narrowing conversions, while
' Option Explicit On still requires declared variables.
Option Strict Off
Option Explicit On

Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
Partial Friend Class FieldInfoProviderCore
    Inherits FieldInfoProviderBase

#Region "Class Member Declarations"
#End Region

    ''' <summary> Initializes the field infos for the EmployeeBenefitsCalculationEntity type. </summary>
    Private Sub InitEmployeeBenefitsCalculationEntityInfos()
        ' Arguments follow the base method's order: entity name, field name, .NET type,
        ' isPrimaryKey, isForeignKey, isReadOnly, isNullable, field index, max length, scale,
        ' precision. Here CntId is flagged read-only but not as a key, so the ORM will not accept
        ' writes to it, and the entity's identity rests on the string field on the next line.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        ' StrEmployeeBenefitsCalculationId is this entity's only primary-key field. It is limited
        ' to 40 characters and is not nullable, so every row must supply it.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrEmployeeBenefitsCalculationId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
        ' Int32 fields carry precision 10 and scale 0, matching the ten decimal digits an Int32
        ' can hold. The foreign-key flag marks IntBenefitTypeId as a reference to another entity,
        ' and because isNullable is False that reference is always required.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "IntBenefitTypeId", GetType(System.Int32), False, True, False, False,  2, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrEmployeeId", GetType(System.String), False, True, False, False,  4, 40, 0, 0)
        ' Each currency id in this file is a required foreign key of at most 3 characters.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  5, 3, 0, 0)
        ' Every Double in this file, whether a rate or an amount, is declared with precision 15
        ' and scale 0, so the metadata gives the ORM no fixed count of decimal places for these
        ' values.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DecAmount", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
        ' StrRemarks is the first nullable field here. Its type stays String, and only the
        ' isNullable flag tells the ORM that null is allowed. The 255 limit is the longest string
        ' length in this file.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrRemarks", GetType(System.String), False, False, False, True,  9, 255, 0, 0)
        ' Boolean fields get a max length of 2 and no precision. BlnPosted is not nullable, so
        ' each row must carry a value.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  10, 2, 0, 0)
        ' DtmPostedDate is typed Nullable(Of DateTime) with isNullable True, so an entity can
        ' leave it empty. DtmDate above is a plain DateTime and must always hold a value.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  11, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  12, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  13, 2, 0, 0)
        ' SintRecVer is an Int16 with precision 5, the digit count of the Int16 range. It and the
        ' four fields after it (entry date, user name and terminal name of 50 characters each, and
        ' a 10-character StrVer) close every entity in this file in the same order. None of them
        ' is nullable.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  14, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  15, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrUserName", GetType(System.String), False, False, False, False,  16, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  17, 50, 0, 0)
        ' Indexes here run from 0 to 18 with no gaps or repeats, so this entity has 19 fields.
        ' Each field's index is its position in the entity's field list.
        Me.AddElementFieldInfo("EmployeeBenefitsCalculationEntity", "StrVer", GetType(System.String), False, False, False, False,  18, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeDeductionEntity type. </summary>
    Private Sub InitEmployeeDeductionEntityInfos()
        ' Unlike most entities in this file, CntId here is both the primary key and read-only. The
        ' integer counter identifies the row, and StrEmployeeDeductionId on the next line is an
        ' ordinary required string with no key role.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "CntId", GetType(System.Int32), True, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrEmployeeDeductionId", GetType(System.String), False, False, False, False,  1, 40, 0, 0)
        ' StrEmployeeId (40 characters) and StrEmployeeDeductionTypeId (25 characters) are
        ' required foreign keys. The 25 matches the length of the key registered for
        ' EmployeeDeductionTypeEntity further down.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrEmployeeId", GetType(System.String), False, True, False, False,  2, 40, 0, 0)
        ' IntMonth and IntYear are plain required integers. The metadata puts no bounds on their
        ' values; only the Int32 type limits them.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "IntMonth", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "IntYear", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrEmployeeDeductionTypeId", GetType(System.String), False, True, False, False,  5, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "IntSort", GetType(System.Int32), False, False, False, False,  6, 0, 0, 10)
        ' StrDetail allows 255 characters like StrRemarks elsewhere, but isNullable is False, so
        ' it must be present.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrDetail", GetType(System.String), False, False, False, False,  7, 255, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  8, 3, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
        ' DecAmount comes before DecAmountRate here, which reverses the order used in the benefits
        ' and voucher entities. For example, DecAmount has index 10 here but index 8 in
        ' EmployeeBenefitsCalculationEntity, so an index cannot be inferred from a field name
        ' across entities.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "DecAmount", GetType(System.Double), False, False, False, False,  10, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  11, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  12, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  13, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrUserName", GetType(System.String), False, False, False, False,  14, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  15, 50, 0, 0)
        ' Indexes run from 0 to 16, giving seventeen fields.
        Me.AddElementFieldInfo("EmployeeDeductionEntity", "StrVer", GetType(System.String), False, False, False, False,  16, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeDeductionTypeEntity type. </summary>
    Private Sub InitEmployeeDeductionTypeEntityInfos()
        ' CntId is read-only but not a key. IntFiscalYear takes index 1, so the primary key
        ' StrEmployeeDeductionTypeId, limited to 25 characters, sits at index 2.
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrEmployeeDeductionTypeId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
        ' Both StrDescriptionEn and StrDescriptionAr are nullable here and limited to 100
        ' characters. In the department, job title, nationality and purpose entities,
        ' StrDescriptionEn is required and only StrDescriptionAr is nullable.
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  3, 100, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 100, 0, 0)
        ' StrAccountId is a foreign key that is also nullable, so a row can be stored with no
        ' linked account. It is the only foreign key in this entity.
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrAccountId", GetType(System.String), False, True, False, True,  5, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  6, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  7, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrUserName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeDeductionTypeEntity", "StrVer", GetType(System.String), False, False, False, False,  10, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeDepartmentEntity type. </summary>
    Private Sub InitEmployeeDepartmentEntityInfos()
        ' The department, job title and nationality entities share one layout. Each has read-only
        ' CntId at 0, IntSort at 1, a 25-character string primary key at 2, two 150-character
        ' descriptions at 3 and 4, and then the five audit fields.
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrEmployeeDepartmentId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
        ' StrDescriptionEn is required here, while StrDescriptionAr on the next line accepts null.
        ' Both are limited to 150 characters.
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  3, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  5, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  6, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrUserName", GetType(System.String), False, False, False, False,  7, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeDepartmentEntity", "StrVer", GetType(System.String), False, False, False, False,  9, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeJobTitleEntity type. </summary>
    Private Sub InitEmployeeJobTitleEntityInfos()
        ' This layout matches EmployeeDepartmentEntity in every index, type, flag and length. Only
        ' the entity name and the key field's name differ, so keeping the two aligned means
        ' changing both together.
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrEmployeeJobTitleId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  3, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  5, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  6, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrUserName", GetType(System.String), False, False, False, False,  7, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeJobTitleEntity", "StrVer", GetType(System.String), False, False, False, False,  9, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeNationalityEntity type. </summary>
    Private Sub InitEmployeeNationalityEntityInfos()
        ' This repeats the department and job title layout again, with StrEmployeeNationalityId as
        ' the 25-character primary key at index 2.
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrEmployeeNationalityId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  3, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 150, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  5, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  6, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrUserName", GetType(System.String), False, False, False, False,  7, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeNationalityEntity", "StrVer", GetType(System.String), False, False, False, False,  9, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeePaymentVoucherEntity type. </summary>
    Private Sub InitEmployeePaymentVoucherEntityInfos()
        ' This entity has 29 fields, indexed 0 to 28. As in the benefits entity, CntId is
        ' read-only and not a key, and the 40-character voucher id on the next line is the primary
        ' key.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrEmployeePaymentVoucherId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
        ' IntPaymentTypeId and, below, StrEmployeePurposeId are required foreign keys, so every
        ' row must reference a payment type and a purpose. StrEmployeePurposeId's length of 25
        ' matches the key of EmployeePurposeEntity.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False,  2, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrEmployeeId", GetType(System.String), False, True, False, False,  4, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrEmployeePurposeId", GetType(System.String), False, True, False, False,  5, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  6, 3, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
        ' From here through StrCashAccountId, every field accepts null. StrChequeId,
        ' StrBankAccountId and StrCashAccountId are nullable foreign keys that the ORM lets be
        ' empty independently of each other, while StrChequeNo has no key role.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrChequeId", GetType(System.String), False, True, False, True,  10, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  11, 50, 0, 0)
        ' DtmChequeDate uses Nullable(Of DateTime), the same pattern as DtmPostedDate, so it can
        ' stay empty while the cheque fields are unused.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  12, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True,  13, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  14, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True,  15, 255, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  16, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  17, 0, 0, 0)
        ' StrGeneralLedgerId is a nullable 40-character string without the foreign-key flag, so
        ' the metadata records no relation for it.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  18, 40, 0, 0)
        ' BlnReconciled with DecAmountReconciled and BlnAllocated with DecAmountAllocated are
        ' registered as required flag-and-amount pairs. Nothing in this metadata links a flag to
        ' its amount.
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  20, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  21, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  22, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  23, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  24, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  25, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False,  26, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  27, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeePaymentVoucherEntity", "StrVer", GetType(System.String), False, False, False, False,  28, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeePurposeEntity type. </summary>
    Private Sub InitEmployeePurposeEntityInfos()
        ' This entity opens like EmployeeDeductionTypeEntity, with read-only CntId, IntFiscalYear
        ' and a 25-character string key. StrPurposeFor is inserted at index 3, which moves the
        ' descriptions to indexes 4 and 5.
        Me.AddElementFieldInfo("EmployeePurposeEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrEmployeePurposeId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
        ' StrPurposeFor is a required 25-character string with no key flag, so the metadata ties
        ' it to no other entity.
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrPurposeFor", GetType(System.String), False, False, False, False,  3, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  4, 100, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  5, 100, 0, 0)
        ' StrAccountId is a nullable foreign key, so a purpose can be saved without an account,
        ' matching the rule in EmployeeDeductionTypeEntity.
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrAccountId", GetType(System.String), False, True, False, True,  6, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  7, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  8, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrUserName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  10, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeePurposeEntity", "StrVer", GetType(System.String), False, False, False, False,  11, 10, 0, 0)
    End Sub

    ''' <summary> Initializes the field infos for the EmployeeReceiptVoucherEntity type. </summary>
    Private Sub InitEmployeeReceiptVoucherEntityInfos()
        ' This is the largest entity here, with 32 fields indexed 0 to 31. CntId is read-only and
        ' not a key, and StrEmployeeReceiptVoucherId is the primary key.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrEmployeeReceiptVoucherId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False,  2, 0, 0, 10)
        ' BlnDepositToCashAccount at index 3 and the nullable StrCashAccountId at 4 come before
        ' DtmDate. As a result, shared names sit at different positions than in the payment
        ' voucher: DtmDate is index 5 here but index 3 there, and StrEmployeeId is 6 here but 4
        ' there.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False,  3, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  4, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  5, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrEmployeeId", GetType(System.String), False, True, False, False,  6, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrEmployeePurposeId", GetType(System.String), False, True, False, False,  7, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  8, 3, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  10, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False,  11, 0, 0, 15)
        ' The cheque fields here are StrChequeNo and DtmChequeDate only. Unlike the payment
        ' voucher, there is no StrChequeId foreign key, so cheque data on this entity is not
        ' linked to another entity.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  12, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  13, 0, 0, 0)
        ' StrBankId is a 40-character foreign key and StrBankAccountId is a 25-character one, and
        ' both accept null.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True,  14, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrBankAccountId", GetType(System.String), False, True, False, True,  15, 25, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True,  16, 255, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  17, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  18, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  19, 40, 0, 0)
        ' The reconciled and allocated flags and amounts repeat the payment voucher's required
        ' pairs, shifted by one index (20 to 23 here, 19 to 22 there).
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  20, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  21, 0, 0, 15)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  22, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  23, 0, 0, 15)
        ' BlnDeposited is required, while StrBankDepositId is a nullable 40-character string
        ' without the foreign-key flag, so a deposit id can be absent even when the flag holds a
        ' value.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False,  24, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrBankDepositId", GetType(System.String), False, False, False, True,  25, 40, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  26, 2, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  27, 0, 0, 5)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  28, 0, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False,  29, 50, 0, 0)
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  30, 50, 0, 0)
        ' StrVer closes the list at index 31. Every entity in this file ends with the same five
        ' audit fields, so the last index is always the field count minus one.
        Me.AddElementFieldInfo("EmployeeReceiptVoucherEntity", "StrVer", GetType(System.String), False, False, False, False,  31, 10, 0, 0)
    End Sub

End Class
End Namespace
