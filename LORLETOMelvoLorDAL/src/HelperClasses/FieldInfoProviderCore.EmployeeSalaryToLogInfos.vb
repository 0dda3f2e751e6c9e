' Registers per-field metadata for thirteen entities with the LLBLGen Pro runtime through the
' inherited AddElementFieldInfo, one private Init method per entity. Each call passes the entity
' name, the field name and its .NET type, then four flags (primary key, foreign key, read-only,
' nullable) and four numbers (field index, maximum length, scale, precision). Within each method
' the index starts at 0 and rises by one per call, so the calls list an entity's fields in index
' order with no gaps. The methods take no arguments and return nothing; their only effect is the
' registration held by the base class.
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

		#Region "EmployeeSalaryEntity Field Info Initialization"
		''' <summary>Inits EmployeeSalaryEntity's FieldInfo objects</summary>
		Private Sub InitEmployeeSalaryEntityInfos()
			' Sixteen fields, indexes 0 to 15. In this file scale is 0 on every field. Length is
			' non-zero only for String and Boolean fields, and precision only for numeric ones: 10
			' for Int32, 5 for Int16, 15 for Double. CntId reads as False, False, True, False, so
			' it is read-only and required but not part of the key.
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			' The only primary-key field of this entity. Its arguments True, False, False, False,
			' 1, 40 decode as: key, not a foreign key, writable, required, index 1, at most 40
			' characters.
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrEmployeeSalaryId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "IntMonth", GetType(System.Int32), False, False, False, False,  3, 0, 0, 10)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "IntYear", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "DecAmount", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			' The last flag True makes the remarks optional. Length 255 is the size used by most
			' free-text fields in this file.
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrRemarks", GetType(System.String), False, False, False, True,  6, 255, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  7, 2, 0, 0)
			' Type and nullable flag agree throughout this file: Nullable(Of DateTime) goes with
			' True here, and plain DateTime goes with False on DtmDate. Making a date optional
			' therefore means changing both arguments together.
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  8, 0, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  9, 40, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  10, 2, 0, 0)
			' This field and the four after it repeat with the same types, flags and sizes at the
			' end of several entities: Int16 with precision 5, then a required date, then strings
			' of 50, 50 and 10. EmployeeSalary, FiscalYearClose, GeneralLedger, InventoryItem,
			' Journal and Location all end this way.
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  11, 0, 0, 5)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  12, 0, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrUserName", GetType(System.String), False, False, False, False,  13, 50, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  14, 50, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryEntity", "StrVer", GetType(System.String), False, False, False, False,  15, 10, 0, 0)
		End Sub
		#End Region


		#Region "EmployeeSalaryDetailEntity Field Info Initialization"
		''' <summary>Inits EmployeeSalaryDetailEntity's FieldInfo objects</summary>
		Private Sub InitEmployeeSalaryDetailEntityInfos()
			' Twenty-two fields, indexes 0 to 21. CntId is read-only and outside the key, as in
			' the parent salary entity. The key is the pair on the next two lines, so one detail
			' row exists per salary id and employee id combination.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			' Flags True, True mark this field as both part of the composite key and a foreign
			' key. Its length of 40 equals that of StrEmployeeSalaryId in EmployeeSalaryEntity.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrEmployeeSalaryId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrEmployeeId", GetType(System.String), True, True, False, False,  2, 40, 0, 0)
			' These two foreign keys are not key parts and are not nullable, so a detail row needs
			' a payment type and a currency. The currency id is limited to 3 characters, the same
			' size used by the journal and ledger currency fields.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "IntPaymentTypeId", GetType(System.Int32), False, True, False, False,  3, 0, 0, 10)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  4, 3, 0, 0)
			' All money and rate fields in this entity are Double with precision 15, and all are
			' required.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecSalary", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecAdditions", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecDeductions", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecAmountRate", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecAmount", GetType(System.Double), False, False, False, False,  10, 0, 0, 15)
			' Cheque, bank account and cash account references are foreign keys flagged nullable
			' (False, True, False, True), so a row may carry none, some or all of them. Each is
			' limited to 25 characters.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrChequeId", GetType(System.String), False, True, False, True,  11, 25, 0, 0)
			' Unlike StrChequeId above, the cheque number is not a foreign key. It is also longer,
			' at 50 characters.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrChequeNo", GetType(System.String), False, False, False, True,  12, 50, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DtmChequeDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  13, 0, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrBankAccountId", GetType(System.String), False, True, False, True,  14, 25, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrCashAccountId", GetType(System.String), False, True, False, True,  15, 25, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "StrRemarks", GetType(System.String), False, False, False, True,  16, 255, 0, 0)
			' Required Boolean flags (length 2) alternate with required Double amounts:
			' reconciled, amount reconciled, allocated, amount allocated, then received.
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "BlnReconciled", GetType(System.Boolean), False, False, False, False,  17, 2, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecAmountReconciled", GetType(System.Double), False, False, False, False,  18, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False,  20, 0, 0, 15)
			Me.AddElementFieldInfo("EmployeeSalaryDetailEntity", "BlnReceived", GetType(System.Boolean), False, False, False, False,  21, 2, 0, 0)
		End Sub
		#End Region


		#Region "FinalAccountEntity Field Info Initialization"
		''' <summary>Inits FinalAccountEntity's FieldInfo objects</summary>
		Private Sub InitFinalAccountEntityInfos()
			' Three fields. The Int32 primary key is neither identity-like nor read-only (True,
			' False, False, False), so its value is set on the entity. Both name fields are
			' optional strings of 40.
			Me.AddElementFieldInfo("FinalAccountEntity", "IntFinalAccountId", GetType(System.Int32), True, False, False, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("FinalAccountEntity", "StrFinalAccountEn", GetType(System.String), False, False, False, True,  1, 40, 0, 0)
			Me.AddElementFieldInfo("FinalAccountEntity", "StrFinalAccountAr", GetType(System.String), False, False, False, True,  2, 40, 0, 0)
		End Sub
		#End Region


		#Region "FiscalPeriodEntity Field Info Initialization"
		''' <summary>Inits FiscalPeriodEntity's FieldInfo objects</summary>
		Private Sub InitFiscalPeriodEntityInfos()
			' Five fields. The primary key is the pair IntFiscalYear plus IntFiscalPeriod, and
			' neither part is flagged as a foreign key. A period number can therefore repeat
			' across years but not within one year.
			Me.AddElementFieldInfo("FiscalPeriodEntity", "IntFiscalYear", GetType(System.Int32), True, False, False, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("FiscalPeriodEntity", "IntFiscalPeriod", GetType(System.Int32), True, False, False, False,  1, 0, 0, 10)
			' Start and end dates here are required plain DateTime values, unlike the optional
			' dates of FiscalYearEntity.
			Me.AddElementFieldInfo("FiscalPeriodEntity", "DtmStartDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalPeriodEntity", "DtmEndDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalPeriodEntity", "BlnOpen", GetType(System.Boolean), False, False, False, False,  4, 2, 0, 0)
		End Sub
		#End Region


		#Region "FiscalYearEntity Field Info Initialization"
		''' <summary>Inits FiscalYearEntity's FieldInfo objects</summary>
		Private Sub InitFiscalYearEntityInfos()
			' Five fields keyed by IntFiscalYear alone. That key is writable and is not a foreign
			' key.
			Me.AddElementFieldInfo("FiscalYearEntity", "IntFiscalYear", GetType(System.Int32), True, False, False, False,  0, 0, 0, 10)
			' All four dates of this entity are Nullable(Of DateTime) with the nullable flag set,
			' so a year row may exist with any of them empty.
			Me.AddElementFieldInfo("FiscalYearEntity", "DtmStartDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  1, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalYearEntity", "DtmEndDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  2, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalYearEntity", "DtmOpenDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  3, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalYearEntity", "DtmCloseDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  4, 0, 0, 0)
		End Sub
		#End Region


		#Region "FiscalYearCloseEntity Field Info Initialization"
		''' <summary>Inits FiscalYearCloseEntity's FieldInfo objects</summary>
		Private Sub InitFiscalYearCloseEntityInfos()
			' Twelve fields. Unlike the other entities in this file, CntId here has all four flags
			' False, so it is writable and not part of the key.
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "CntId", GetType(System.Int32), False, False, False, False,  0, 0, 0, 10)
			' IntFiscalYear is the sole primary key at index 1, which allows at most one close row
			' per fiscal year value.
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "IntFiscalYear", GetType(System.Int32), True, False, False, False,  1, 0, 0, 10)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "StrReference", GetType(System.String), False, False, False, True,  3, 255, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  4, 2, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  5, 0, 0, 0)
			' Optional string of 40, the same size as the GeneralLedgerEntity field of the same
			' name. No foreign-key flag is set on it.
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  6, 40, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  7, 0, 0, 5)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  8, 0, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "StrUserName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  10, 50, 0, 0)
			Me.AddElementFieldInfo("FiscalYearCloseEntity", "StrVer", GetType(System.String), False, False, False, False,  11, 10, 0, 0)
		End Sub
		#End Region


		#Region "GeneralLedgerEntity Field Info Initialization"
		''' <summary>Inits GeneralLedgerEntity's FieldInfo objects</summary>
		Private Sub InitGeneralLedgerEntityInfos()
			' Twenty-two fields. Here CntId is both the primary key and read-only (True, False,
			' True, False). StrGeneralLedgerId on the next line is therefore an ordinary required
			' string of 40, not a key.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "CntId", GetType(System.Int32), True, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DtmPostDate", GetType(System.DateTime), False, False, False, False,  3, 0, 0, 0)
			' Transaction id and type are required strings of 40, and neither is flagged as a
			' foreign key.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrTransactionId", GetType(System.String), False, False, False, False,  4, 40, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrTransactionType", GetType(System.String), False, False, False, False,  5, 40, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrCurrencyId", GetType(System.String), False, False, False, False,  6, 3, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			' StrAccountId is the only foreign key in this entity. It is required and limited to
			' 25 characters, matching the account fields in JournalDetailEntity.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrAccountId", GetType(System.String), False, True, False, False,  8, 25, 0, 0)
			' Debit and credit come in rate and amount pairs. All four are required Double values
			' with precision 15.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DecDebitRate", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DecCreditRate", GetType(System.Double), False, False, False, False,  10, 0, 0, 15)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DecDebit", GetType(System.Double), False, False, False, False,  11, 0, 0, 15)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DecCredit", GetType(System.Double), False, False, False, False,  12, 0, 0, 15)
			' These three text fields get a length bound of 536870911, far above the 255 used
			' elsewhere. StrReference and StrDescriptionEn are required, while StrDescriptionAr on
			' index 15 is optional.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrReference", GetType(System.String), False, False, False, False,  13, 536870911, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False,  14, 536870911, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  15, 536870911, 0, 0)
			' Required Boolean stored with length 2, like every Boolean field in this file.
			Me.AddElementFieldInfo("GeneralLedgerEntity", "BlnUnposted", GetType(System.Boolean), False, False, False, False,  16, 2, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  17, 0, 0, 5)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  18, 0, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrUserName", GetType(System.String), False, False, False, False,  19, 50, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  20, 50, 0, 0)
			Me.AddElementFieldInfo("GeneralLedgerEntity", "StrVer", GetType(System.String), False, False, False, False,  21, 10, 0, 0)
		End Sub
		#End Region


		#Region "InventoryItemEntity Field Info Initialization"
		''' <summary>Inits InventoryItemEntity's FieldInfo objects</summary>
		Private Sub InitInventoryItemEntityInfos()
			' Twenty-five fields, indexes 0 to 24. CntId is read-only and outside the key, and
			' StrProductId on the next line is the sole primary key, a required string of 25.
			Me.AddElementFieldInfo("InventoryItemEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrProductId", GetType(System.String), True, False, False, False,  1, 25, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  2, 255, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  3, 255, 0, 0)
			' The short code is optional and limited to 40 characters, with no key or foreign-key
			' flag.
			Me.AddElementFieldInfo("InventoryItemEntity", "StrShortCode", GetType(System.String), False, False, False, True,  4, 40, 0, 0)
			' Manufacturer, category and unit are optional foreign keys (False, True, False,
			' True). Their lengths of 40, 150 and 150 are larger than the product key itself.
			Me.AddElementFieldInfo("InventoryItemEntity", "StrManufacturerId", GetType(System.String), False, True, False, True,  5, 40, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrProductCategory", GetType(System.String), False, True, False, True,  6, 150, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrUnitOfMeasurement", GetType(System.String), False, True, False, True,  7, 150, 0, 0)
			' Cost, price, discount and quantity fields are all required Double values with
			' precision 15, so none of them can be null.
			Me.AddElementFieldInfo("InventoryItemEntity", "DecLastCostPrice", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecAverageCostPrice", GetType(System.Double), False, False, False, False,  9, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecPriceLevel1", GetType(System.Double), False, False, False, False,  10, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecPriceLevel2", GetType(System.Double), False, False, False, False,  11, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecMaximumDiscount", GetType(System.Double), False, False, False, False,  12, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecQuantityOnHand", GetType(System.Double), False, False, False, False,  13, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecReorderQuantity", GetType(System.Double), False, False, False, False,  14, 0, 0, 15)
			Me.AddElementFieldInfo("InventoryItemEntity", "DecQuantityOnOrder", GetType(System.Double), False, False, False, False,  15, 0, 0, 15)
			' Four required Boolean switches follow, each registered with length 2.
			Me.AddElementFieldInfo("InventoryItemEntity", "BlnActive", GetType(System.Boolean), False, False, False, False,  16, 2, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "BlnNonStockItem", GetType(System.Boolean), False, False, False, False,  17, 2, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "BlnTrackSerials", GetType(System.Boolean), False, False, False, False,  18, 2, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "BlnTrackLot", GetType(System.Boolean), False, False, False, False,  19, 2, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  20, 0, 0, 5)
			Me.AddElementFieldInfo("InventoryItemEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  21, 0, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrUserName", GetType(System.String), False, False, False, False,  22, 50, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  23, 50, 0, 0)
			Me.AddElementFieldInfo("InventoryItemEntity", "StrVer", GetType(System.String), False, False, False, False,  24, 10, 0, 0)
		End Sub
		#End Region


		#Region "InventoryStockEntity Field Info Initialization"
		''' <summary>Inits InventoryStockEntity's FieldInfo objects</summary>
		Private Sub InitInventoryStockEntityInfos()
			' Four fields. The key is the pair StrWarehouseId plus StrProductId, and both are also
			' foreign keys, so each warehouse and product combination has one quantity row. The
			' product part uses length 25, the same as the primary key of InventoryItemEntity.
			Me.AddElementFieldInfo("InventoryStockEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("InventoryStockEntity", "StrWarehouseId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("InventoryStockEntity", "StrProductId", GetType(System.String), True, True, False, False,  2, 25, 0, 0)
			Me.AddElementFieldInfo("InventoryStockEntity", "DecQty", GetType(System.Double), False, False, False, False,  3, 0, 0, 15)
		End Sub
		#End Region


		#Region "JournalEntity Field Info Initialization"
		''' <summary>Inits JournalEntity's FieldInfo objects</summary>
		Private Sub InitJournalEntityInfos()
			' Sixteen fields. CntId is read-only and outside the key, and StrJournalId on the next
			' line is the sole primary key, a string of 40.
			Me.AddElementFieldInfo("JournalEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("JournalEntity", "StrJournalId", GetType(System.String), True, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "DtmDate", GetType(System.DateTime), False, False, False, False,  2, 0, 0, 0)
			' The currency is a required foreign key of 3 characters, the same shape as in
			' EmployeeSalaryDetailEntity.
			Me.AddElementFieldInfo("JournalEntity", "StrCurrencyId", GetType(System.String), False, True, False, False,  3, 3, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False,  4, 0, 0, 15)
			Me.AddElementFieldInfo("JournalEntity", "StrReference", GetType(System.String), False, False, False, True,  5, 255, 0, 0)
			' Required Int32 with precision 10, carrying no key flags.
			Me.AddElementFieldInfo("JournalEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False,  6, 0, 0, 10)
			Me.AddElementFieldInfo("JournalEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False,  7, 2, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True,  8, 0, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True,  9, 40, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False,  10, 2, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  11, 0, 0, 5)
			Me.AddElementFieldInfo("JournalEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  12, 0, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "StrUserName", GetType(System.String), False, False, False, False,  13, 50, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  14, 50, 0, 0)
			Me.AddElementFieldInfo("JournalEntity", "StrVer", GetType(System.String), False, False, False, False,  15, 10, 0, 0)
		End Sub
		#End Region


		#Region "JournalDetailEntity Field Info Initialization"
		''' <summary>Inits JournalDetailEntity's FieldInfo objects</summary>
		Private Sub InitJournalDetailEntityInfos()
			' Ten fields. The key is StrJournalId plus IntLineNo, so a line number only has to be
			' unique within one journal. StrJournalId is also a foreign key of length 40, matching
			' the primary key of JournalEntity.
			Me.AddElementFieldInfo("JournalDetailEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("JournalDetailEntity", "StrJournalId", GetType(System.String), True, True, False, False,  1, 40, 0, 0)
			' Key part that is not a foreign key, so its value is set on the detail row itself.
			Me.AddElementFieldInfo("JournalDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False,  2, 0, 0, 10)
			' Required account foreign key of 25 characters. IntSort on the next line carries no
			' key flags.
			Me.AddElementFieldInfo("JournalDetailEntity", "StrAccountId", GetType(System.String), False, True, False, False,  3, 25, 0, 0)
			Me.AddElementFieldInfo("JournalDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
			Me.AddElementFieldInfo("JournalDetailEntity", "DecDebit", GetType(System.Double), False, False, False, False,  5, 0, 0, 15)
			Me.AddElementFieldInfo("JournalDetailEntity", "DecCredit", GetType(System.Double), False, False, False, False,  6, 0, 0, 15)
			Me.AddElementFieldInfo("JournalDetailEntity", "DecDebitRate", GetType(System.Double), False, False, False, False,  7, 0, 0, 15)
			Me.AddElementFieldInfo("JournalDetailEntity", "DecCreditRate", GetType(System.Double), False, False, False, False,  8, 0, 0, 15)
			' Unlike the optional 255-character remarks fields elsewhere, this detail text is
			' required.
			Me.AddElementFieldInfo("JournalDetailEntity", "StrDetail", GetType(System.String), False, False, False, False,  9, 255, 0, 0)
		End Sub
		#End Region


		#Region "LocationEntity Field Info Initialization"
		''' <summary>Inits LocationEntity's FieldInfo objects</summary>
		Private Sub InitLocationEntityInfos()
			' Eleven fields. CntId is read-only and outside the key, and StrLocationId on the next
			' line is the sole primary key, a string of 25.
			Me.AddElementFieldInfo("LocationEntity", "CntId", GetType(System.Int32), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("LocationEntity", "StrLocationId", GetType(System.String), True, False, False, False,  1, 25, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  2, 100, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  3, 100, 0, 0)
			' Required Int32 with no key flags.
			Me.AddElementFieldInfo("LocationEntity", "IntIndent", GetType(System.Int32), False, False, False, False,  4, 0, 0, 10)
			' Has the same length of 25 as StrLocationId and is optional, but it carries no
			' foreign-key flag, so no relation is declared through this call.
			Me.AddElementFieldInfo("LocationEntity", "StrParentLocationId", GetType(System.String), False, False, False, True,  5, 25, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "SintRecVer", GetType(System.Int16), False, False, False, False,  6, 0, 0, 5)
			Me.AddElementFieldInfo("LocationEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  7, 0, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "StrUserName", GetType(System.String), False, False, False, False,  8, 50, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  9, 50, 0, 0)
			Me.AddElementFieldInfo("LocationEntity", "StrVer", GetType(System.String), False, False, False, False,  10, 10, 0, 0)
		End Sub
		#End Region


		#Region "LogEntity Field Info Initialization"
		''' <summary>Inits LogEntity's FieldInfo objects</summary>
		Private Sub InitLogEntityInfos()
			' Nine fields. CntId is both the primary key and read-only, as in GeneralLedgerEntity.
			' This entity ends with the date, user, terminal and version fields but has no
			' SintRecVer.
			Me.AddElementFieldInfo("LogEntity", "CntId", GetType(System.Int32), True, False, True, False,  0, 0, 0, 10)
			' Description, action type and entity type are all optional strings. The descriptions
			' are limited to 255 characters and the two type fields to 75.
			Me.AddElementFieldInfo("LogEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True,  1, 255, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True,  2, 255, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrActionType", GetType(System.String), False, False, False, True,  3, 75, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrEntityType", GetType(System.String), False, False, False, True,  4, 75, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False,  5, 0, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrUserName", GetType(System.String), False, False, False, False,  6, 50, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrTerminalName", GetType(System.String), False, False, False, False,  7, 50, 0, 0)
			Me.AddElementFieldInfo("LogEntity", "StrVer", GetType(System.String), False, False, False, False,  8, 10, 0, 0)
		End Sub
		#End Region


	End Class
End Namespace
