' Registers column metadata for a set of ledger-related entities with the LLBLGen Pro field-info
' provider that this partial class inherits. Each private Init...Infos routine makes one
' AddElementFieldInfo call per field. Each call passes the entity name, field name, .NET type,
' then primary-key, foreign-key, read-only and nullable flags, then the field index, maximum
' length, scale and precision. The routines keep no state of their own: every call adds to the
' base provider's store, keyed by entity and field name. Within each routine the field indexes
' climb from 0 with no gaps, so a field inserted mid-list shifts every later index.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses
	Friend Partial Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase
	
		#Region "InitClass"
		
		''' <summary> Inits ManufacturerEntity's FieldInfo objects</summary>
		Private Sub InitManufacturerEntityInfos()
			' CntId is flagged read-only by the sixth argument but is not the primary key, which
			' is StrManufacturerId below. The ORM therefore treats the counter as a value it never
			' writes, and identity comes from the string id. Precision 10 matches the ten digits
			' of Int32's maximum, 2147483647. Max length stays 0 because length applies only to
			' strings.
			AddElementFieldInfo("ManufacturerEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("ManufacturerEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
			' Primary key of the entity: the fourth argument is True, the field is not nullable,
			' and it is capped at 40 characters, so a 41-character id exceeds the declared length.
			AddElementFieldInfo("ManufacturerEntity", "StrManufacturerId", GetType(System.String), True, False, False, False,  2, 40, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrManufacturerName", GetType(System.String), False, False, False, False,  3, 150, 0, 0)
			' The abbreviation is required (nullable False) and capped at 3 characters, unlike the
			' contact and address columns that follow.
			AddElementFieldInfo("ManufacturerEntity", "StrManufacturerAbbreviation", GetType(System.String), False, False, False, False,  4, 3, 0, 0)
			' From here through StrNotes the seventh argument is True, marking these columns
			' optional. The declared type stays String either way, so optionality for strings
			' lives only in this flag. Date fields elsewhere switch to Nullable(Of DateTime)
			' instead.
			AddElementFieldInfo("ManufacturerEntity", "StrContactName", GetType(System.String), False, False, False, True,  5, 35, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrAddress", GetType(System.String), False, False, False, True,  6, 100, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrCounty", GetType(System.String), False, False, False, True,  7, 25, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrCity", GetType(System.String), False, False, False, True,  8, 25, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrState", GetType(System.String), False, False, False, True,  9, 5, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrZip", GetType(System.String), False, False, False, True,  10, 12, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrCountry", GetType(System.String), False, False, False, True,  11, 25, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrPhone1", GetType(System.String), False, False, False, True,  12, 25, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrPhone2", GetType(System.String), False, False, False, True,  13, 25, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrNotes", GetType(System.String), False, False, False, True,  14, 255, 0, 0)
			' SintRecVer starts the trailing block of five required columns: SintRecVer,
			' DtmDateEntered, StrUserName, StrTerminalName and StrVer. This block closes every
			' non-detail entity in this region except PaymentTypeEntity. Int16 gets precision 5
			' because its maximum, 32767, has five digits.
			AddElementFieldInfo("ManufacturerEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  15, 0, 0, 5)
			AddElementFieldInfo("ManufacturerEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  16, 0, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrUserName", GetType(System.String), False, False, False, False,  17, 50, 0, 0)
			AddElementFieldInfo("ManufacturerEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  18, 50, 0, 0)
			' Last index is 19, so ManufacturerEntity declares 20 fields, indexed 0 through 19.
			AddElementFieldInfo("ManufacturerEntity", "StrVer", GetType(System.String), False, False, False, False,  19, 10, 0, 0)
		End Sub
		
		''' <summary> Inits MiscellaneousExpenseEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousExpenseEntityInfos()
			' Follows the manufacturer layout: read-only CntId at index 0, a required Int32 at
			' index 1 (IntFiscalYear here, IntSort there), and the string key at index 2.
			AddElementFieldInfo("MiscellaneousExpenseEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
			' The key is capped at 25 characters. MiscellaneousPaymentDetailEntity declares its
			' StrMiscellaneousExpenseId with the same length, so the referencing column can hold
			' any key stored here.
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrMiscellaneousExpenseId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  3, 100, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 100, 0, 0)
			' StrAccountId is both a foreign key (fifth argument True) and nullable. An expense
			' row may therefore leave the account reference empty; when set, it is capped at 25
			' characters.
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrAccountId", GetType(System.String), False, True, False, True,  5, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  6, 0, 0, 5)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  7, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrUserName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousExpenseEntity", "StrVer", GetType(System.String), False, False, False, False,  10, 10, 0, 0)
		End Sub
		
		''' <summary> Inits MiscellaneousIncomeEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousIncomeEntityInfos()
			' MiscellaneousIncomeEntity matches MiscellaneousExpenseEntity in every type, flag,
			' length and index from 0 to 10. Only the entity name and the key field's name differ.
			AddElementFieldInfo("MiscellaneousIncomeEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
			' This 25-character key matches the length of StrMiscellaneousIncomeId in
			' MiscellaneousRevenueDetailEntity, which references it.
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrMiscellaneousIncomeId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  3, 100, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  4, 100, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrAccountId", GetType(System.String), False, True, False, True,  5, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  6, 0, 0, 5)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  7, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrUserName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousIncomeEntity", "StrVer", GetType(System.String), False, False, False, False,  10, 10, 0, 0)
		End Sub
		
		''' <summary> Inits MiscellaneousPaymentEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousPaymentEntityInfos()
			' There is no sort or fiscal-year column here, so the string key sits at index 1
			' rather than 2.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrMiscellaneousPaymentId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			' IntPaymentTypeId is a foreign key that is not nullable, so every payment must carry
			' a type. Its Int32 type and precision 10 match the key of PaymentTypeEntity.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False,  2, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
			' The currency reference is a required 3-character foreign key.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  4, 3, 0, 0)
			' Exchange rate, rated amount and amount are all required Doubles with precision 15,
			' roughly the number of significant decimal digits a Double holds. Scale is 0 for
			' every field in this region.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DecAmount", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			' StrPayeeId, StrChequeId, StrBankAccountId and StrCashAccountId set both the
			' foreign-key and nullable flags. Each reference may be left empty independently of
			' the others.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrPayeeId", GetType(System.String), False, True, False, True,  8, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrChequeId", GetType(System.String), False, True, False, True,  9, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  10, 50, 0, 0)
			' Unlike DtmDate at index 3, a required plain DateTime, the cheque date is typed
			' Nullable(Of DateTime) and flagged nullable, so it can be left unset.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DtmChequeDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  11, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrBankAccountId", GetType(System.String), False, True, False, True,  12, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  13, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrRemarks", GetType(System.String), False, False, False, True,  14, 255, 0, 0)
			' Boolean fields here declare max length 2 and are not nullable. BlnPosted,
			' BlnReconciled, BlnAllocated and BlnVoid must each hold True or False.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  15, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DtmPostedDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  16, 0, 0, 0)
			' StrGeneralLedgerId is optional and capped at 40 characters. It is not flagged as a
			' foreign key, unlike the account references above.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  17, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  18, 2, 0, 0)
			' Each Boolean status is followed by a required Double amount at the next index:
			' BlnReconciled at 18 pairs with DecAmountReconciled at 19, and BlnAllocated at 20
			' with DecAmountAllocated at 21.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  19, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  20, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  21, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  22, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  23, 0, 0, 5)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  24, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrUserName", GetType(System.String), False, False, False, False,  25, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  26, 50, 0, 0)
			' The highest index is 27, giving MiscellaneousPaymentEntity 28 fields.
			AddElementFieldInfo("MiscellaneousPaymentEntity", "StrVer", GetType(System.String), False, False, False, False,  27, 10, 0, 0)
		End Sub
		
		''' <summary> Inits MiscellaneousPaymentDetailEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousPaymentDetailEntityInfos()
			' The detail entity keeps a read-only CntId at index 0 but carries no trailing
			' SintRecVer/DtmDateEntered/StrUserName/StrTerminalName/StrVer block.
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "StrMiscellaneousPaymentId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			' Each line must name a miscellaneous expense: the foreign key is not nullable here,
			' unlike the optional references on the payment header.
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "StrMiscellaneousExpenseId", GetType(System.String), False, True, False, False,  3, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
			' The line text is required and capped at 255 characters, the same limit as the
			' header's optional StrRemarks.
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "StrDetail", GetType(System.String), False, False, False, False,  5, 255, 0, 0)
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			' The detail ends at index 7, giving eight fields. DecAmountRate follows DecAmount
			' here, the reverse of their order on the header.
			AddElementFieldInfo("MiscellaneousPaymentDetailEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
		End Sub
		
		''' <summary> Inits MiscellaneousRevenueEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousRevenueEntityInfos()
			' MiscellaneousRevenueEntity mirrors MiscellaneousPaymentEntity in its first eight
			' fields, indexes 0 to 7. After that it drops the payee and cheque-id references and
			' adds bank and deposit fields, so later indexes no longer line up between the two.
			AddElementFieldInfo("MiscellaneousRevenueEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrMiscellaneousRevenueId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False,  2, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  4, 3, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DecAmount", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  8, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DtmChequeDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  9, 0, 0, 0)
			' StrBankId is an optional 40-character foreign key. The bank and cash account ids
			' that follow are optional 25-character foreign keys.
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrBankId", GetType(System.String), False, True, False, True,  10, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrBankAccountId", GetType(System.String), False, True, False, True,  11, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  12, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrRemarks", GetType(System.String), False, False, False, True,  13, 255, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  14, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DtmPostedDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  15, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  16, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  17, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  18, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  20, 0, 0, 15)
			' BlnDeposited is a required flag. StrBankDepositId beside it is optional and not
			' flagged as a foreign key.
			AddElementFieldInfo("MiscellaneousRevenueEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False,  21, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrBankDepositId", GetType(System.String), False, False, False, True,  22, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  23, 2, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  24, 0, 0, 5)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  25, 0, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrUserName", GetType(System.String), False, False, False, False,  26, 50, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  27, 50, 0, 0)
			' The highest index is 28, giving MiscellaneousRevenueEntity 29 fields.
			AddElementFieldInfo("MiscellaneousRevenueEntity", "StrVer", GetType(System.String), False, False, False, False,  28, 10, 0, 0)
		End Sub
		
		''' <summary> Inits MiscellaneousRevenueDetailEntity's FieldInfo objects</summary>
		Private Sub InitMiscellaneousRevenueDetailEntityInfos()
			' Same shape as MiscellaneousPaymentDetailEntity: a composite key of parent id and
			' IntLineNo, with the required income reference at index 3 in place of the expense
			' reference.
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			' The 40-character length matches StrMiscellaneousRevenueId on the parent, which this
			' foreign-key part points to.
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "StrMiscellaneousRevenueId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "StrMiscellaneousIncomeId", GetType(System.String), False, True, False, False,  3, 25, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "StrDetail", GetType(System.String), False, False, False, False,  5, 255, 0, 0)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			AddElementFieldInfo("MiscellaneousRevenueDetailEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
		End Sub
		
		''' <summary> Inits PayeeEntity's FieldInfo objects</summary>
		Private Sub InitPayeeEntityInfos()
			' The payee list uses the manufacturer pattern: read-only CntId, IntSort, a string
			' key, then the two name fields and the audit block.
			AddElementFieldInfo("PayeeEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("PayeeEntity", "IntSort", GetType(System.Int32), False, False, False, False,  1, 0, 0, 10)
			' The payee key is capped at 25 characters, the same length as the optional StrPayeeId
			' reference on MiscellaneousPaymentEntity.
			AddElementFieldInfo("PayeeEntity", "StrPayeeId", GetType(System.String), True, False, False, False,  2, 25, 0, 0)
			' The En name is required, while the Ar name at the next index is optional. Both are
			' capped at 150 characters.
			AddElementFieldInfo("PayeeEntity", "StrPayeeEn", GetType(System.String), False, False, False, False,  3, 150, 0, 0)
			AddElementFieldInfo("PayeeEntity", "StrPayeeAr", GetType(System.String), False, False, False, True,  4, 150, 0, 0)
			AddElementFieldInfo("PayeeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  5, 0, 0, 5)
			AddElementFieldInfo("PayeeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  6, 0, 0, 0)
			AddElementFieldInfo("PayeeEntity", "StrUserName", GetType(System.String), False, False, False, False,  7, 50, 0, 0)
			AddElementFieldInfo("PayeeEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
			AddElementFieldInfo("PayeeEntity", "StrVer", GetType(System.String), False, False, False, False,  9, 10, 0, 0)
		End Sub
		
		''' <summary> Inits PaymentTypeEntity's FieldInfo objects</summary>
		Private Sub InitPaymentTypeEntityInfos()
			' PaymentTypeEntity has no CntId and no audit block. Its Int32 key is not flagged
			' read-only, so the ORM treats key values as writable, and both name fields are
			' optional.
			AddElementFieldInfo("PaymentTypeEntity", "IntPaymentTypeId", GetType(System.Int32), True, False, False, False,  0, 0, 0, 10)
			AddElementFieldInfo("PaymentTypeEntity", "StrPaymentTypeEn", GetType(System.String), False, False, False, True,  1, 40, 0, 0)
			AddElementFieldInfo("PaymentTypeEntity", "StrPaymentTypeAr", GetType(System.String), False, False, False, True,  2, 40, 0, 0)
		End Sub
		
		''' <summary> Inits PaymentVoucherEntity's FieldInfo objects</summary>
		Private Sub InitPaymentVoucherEntityInfos()
			' The voucher header follows the miscellaneous payment layout but has no payee,
			' cheque-id or cash-account references, and it adds a manual voucher number and a line
			' counter.
			AddElementFieldInfo("PaymentVoucherEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherEntity", "StrPaymentVoucherId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			' IntPaymentType and IntPaymentTypeId are separate required Int32 fields at indexes 2
			' and 3. Neither is flagged as a foreign key here, whereas
			' MiscellaneousPaymentEntity's IntPaymentTypeId is.
			AddElementFieldInfo("PaymentVoucherEntity", "IntPaymentType", GetType(System.Int32), False, False, False, False,  2, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherEntity", "IntPaymentTypeId", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  4, 0, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  5, 3, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherEntity", "DecAmount", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  9, 50, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "DtmChequeDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  10, 0, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrBankId", GetType(System.String), False, True, False, True,  11, 40, 0, 0)
			' The account reference is a required foreign key here (nullable False). On
			' MiscellaneousExpenseEntity the same-named field is optional.
			AddElementFieldInfo("PaymentVoucherEntity", "StrAccountId", GetType(System.String), False, True, False, False,  12, 25, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrRemarks", GetType(System.String), False, False, False, True,  13, 255, 0, 0)
			' The manual voucher number is optional and capped at 15 characters.
			AddElementFieldInfo("PaymentVoucherEntity", "StrManualVoucherNumber", GetType(System.String), False, False, False, True,  14, 15, 0, 0)
			' IntMaxLineNoDetail is a required, writable Int32 stored on the header. Nothing in
			' these registrations derives it from the detail rows.
			AddElementFieldInfo("PaymentVoucherEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  15, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  16, 2, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "DtmPostedDate", GetType(System.Nullable(OF System.DateTime)), False, False, False, True,  17, 0, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  18, 40, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  20, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  21, 2, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  22, 0, 0, 5)
			AddElementFieldInfo("PaymentVoucherEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  23, 0, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrUserName", GetType(System.String), False, False, False, False,  24, 50, 0, 0)
			AddElementFieldInfo("PaymentVoucherEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  25, 50, 0, 0)
			' The highest index is 26, giving PaymentVoucherEntity 27 fields.
			AddElementFieldInfo("PaymentVoucherEntity", "StrVer", GetType(System.String), False, False, False, False,  26, 10, 0, 0)
		End Sub
		
		''' <summary> Inits PaymentVoucherDetailEntity's FieldInfo objects</summary>
		Private Sub InitPaymentVoucherDetailEntityInfos()
			' The voucher detail uses the same composite key as the other detail entities: parent
			' id plus IntLineNo. Its remaining order differs: account at 4, DecAmountRate at 5
			' before DecAmount at 6, and StrDetail last at 7.
			AddElementFieldInfo("PaymentVoucherDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "StrPaymentVoucherId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			' Each voucher line must reference an account, since this foreign key is not nullable.
			AddElementFieldInfo("PaymentVoucherDetailEntity", "StrAccountId", GetType(System.String), False, True, False, False,  4, 25, 0, 0)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			AddElementFieldInfo("PaymentVoucherDetailEntity", "StrDetail", GetType(System.String), False, False, False, False,  7, 255, 0, 0)
		End Sub
		
		#End Region
		
	End Class

End Namespace
