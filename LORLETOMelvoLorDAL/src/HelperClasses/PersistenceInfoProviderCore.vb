' Registers with the LLBLGen Pro runtime how each entity and typed-view element of the data layer
' maps onto a database table and its columns, with column types given as OleDb type codes. The
' constructor runs Init. Init first sizes the provider with InitClass, then calls one
' Init…Mappings routine per element, so the full mapping set is built once when an instance is
' created. Each entity routine registers its element with a table name and field count, then adds
' one field mapping per column in field-index order. The element name string links a field mapping
' to its element, so it must be spelled the same in both calls.
Imports System.Data.OleDb

Namespace HelperClasses
Partial Friend Class PersistenceInfoProviderCore
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.PersistenceInfoProviderBase

	''' <summary> CTor</summary>
	Friend Sub New()
		' The whole mapping table is built here, once per instance, so a constructed provider
		' already holds every element registered below.
		Init()
	End Sub

	''' <summary> Inits this provider instance. Is called by the default constructor.</summary>
	Private Sub Init()
		' 139 is the number of elements registered after this call: 122 entity calls, from Account
		' through Withdrawal, plus 17 typed-view calls, from Audit through VendorAllocation. The
		' count must stay equal to the number of Init…Mappings calls that follow, so adding or
		' removing one means changing this number too.
		Me.InitClass(139)
		' The entity routines come first. Each one registers a single element and its fields under
		' that element's own name string.
		InitAccountEntityMappings()
		InitAccountChequeEntityMappings()
		InitAssetEntityMappings()
		InitAssetDepreciationEntityMappings()
		InitAssetPurchaseEntityMappings()
		InitAssetPurchaseDetailEntityMappings()
		InitAssetStatusEntityMappings()
		InitAssetTypeEntityMappings()
		InitAssetWasteEntityMappings()
		InitAssetWasteDetailEntityMappings()
		InitAttachmentEntityMappings()
		InitAuditDetailEntityMappings()
		InitAuditMasterEntityMappings()
		InitAuditTypeEntityMappings()
		InitBankEntityMappings()
		InitBankAccountEntityMappings()
		InitBankDepositEntityMappings()
		InitBankDepositCashEntityMappings()
		InitBankDepositDetailEntityMappings()
		InitBenefitTypeEntityMappings()
		InitCashAccountEntityMappings()
		InitCategoryEntityMappings()
		InitCompanyPreferenceEntityMappings()
		InitCostCenterEntityMappings()
		InitCostCenterAllocationEntityMappings()
		InitCreditMemoPurposeEntityMappings()
		InitCurrencyEntityMappings()
		InitCustomerEntityMappings()
		InitCustomerAssetSaleEntityMappings()
		InitCustomerAssetSaleDetailEntityMappings()
		InitCustomerCreditMemoEntityMappings()
		InitCustomerDebitMemoEntityMappings()
		InitCustomerDeliveryNoteEntityMappings()
		InitCustomerDeliveryNoteDetailEntityMappings()
		InitCustomerPaymentVoucherEntityMappings()
		InitCustomerQuotationEntityMappings()
		InitCustomerQuotationDetailEntityMappings()
		InitCustomerReceiptVoucherEntityMappings()
		InitCustomerReturnEntityMappings()
		InitCustomerReturnDetailEntityMappings()
		InitCustomerSaleEntityMappings()
		InitCustomerSaleDetailEntityMappings()
		InitCustomerServiceSaleEntityMappings()
		InitDebitMemoPurposeEntityMappings()
		InitDefaultAccountEntityMappings()
		InitEmployeeEntityMappings()
		InitEmployeeAdditionEntityMappings()
		InitEmployeeAdditionTypeEntityMappings()
		InitEmployeeBenefitsCalculationEntityMappings()
		InitEmployeeDeductionEntityMappings()
		InitEmployeeDeductionTypeEntityMappings()
		InitEmployeeDepartmentEntityMappings()
		InitEmployeeJobTitleEntityMappings()
		InitEmployeeNationalityEntityMappings()
		InitEmployeePaymentVoucherEntityMappings()
		InitEmployeePurposeEntityMappings()
		InitEmployeeReceiptVoucherEntityMappings()
		InitEmployeeSalaryEntityMappings()
		InitEmployeeSalaryDetailEntityMappings()
		InitFinalAccountEntityMappings()
		InitFiscalPeriodEntityMappings()
		InitFiscalYearEntityMappings()
		InitFiscalYearCloseEntityMappings()
		InitGeneralLedgerEntityMappings()
		InitInventoryItemEntityMappings()
		InitInventoryStockEntityMappings()
		InitJournalEntityMappings()
		InitJournalDetailEntityMappings()
		InitLocationEntityMappings()
		InitLogEntityMappings()
		InitManufacturerEntityMappings()
		InitMiscellaneousExpenseEntityMappings()
		InitMiscellaneousIncomeEntityMappings()
		InitMiscellaneousPaymentEntityMappings()
		InitMiscellaneousPaymentDetailEntityMappings()
		InitMiscellaneousRevenueEntityMappings()
		InitMiscellaneousRevenueDetailEntityMappings()
		InitPayeeEntityMappings()
		InitPaymentTypeEntityMappings()
		InitPaymentVoucherEntityMappings()
		InitPaymentVoucherDetailEntityMappings()
		InitPosEntityMappings()
		InitPosdetailEntityMappings()
		InitPospaymentDetailEntityMappings()
		InitPurchaseEntityMappings()
		InitPurchaseCostEntityMappings()
		InitPurchaseCostTypeEntityMappings()
		InitPurchaseDetailEntityMappings()
		InitPurchaseOrderEntityMappings()
		InitPurchaseOrderDetailEntityMappings()
		InitPurchaseReturnEntityMappings()
		InitPurchaseReturnDetailEntityMappings()
		InitReceiptVoucherEntityMappings()
		InitReceiptVoucherDetailEntityMappings()
		InitRegisterEntityMappings()
		InitRequestForProposalEntityMappings()
		InitRequestForProposalDetailEntityMappings()
		InitScreenEntityMappings()
		InitServicePurchaseEntityMappings()
		InitStockAdjustmentEntityMappings()
		InitStockAdjustmentDetailEntityMappings()
		InitStockTransferEntityMappings()
		InitStockTransferDetailEntityMappings()
		InitStockWasteEntityMappings()
		InitStockWasteDetailEntityMappings()
		InitSysCounterEntityMappings()
		InitSysMessageEntityMappings()
		InitSysOptionEntityMappings()
		InitSysReportEntityMappings()
		InitSysTableLockEntityMappings()
		InitSystemOptionsEntityMappings()
		InitTransactionEntityMappings()
		InitTransactionTypeEntityMappings()
		InitUnitOfMeasurementEntityMappings()
		InitUserEntityMappings()
		InitVendorEntityMappings()
		InitVendorCreditMemoEntityMappings()
		InitVendorDebitMemoEntityMappings()
		InitVendorPaymentVoucherEntityMappings()
		InitVendorReceiptVoucherEntityMappings()
		InitWarehouseEntityMappings()
		InitWithdrawalEntityMappings()
		' The typed-view routines are registered through the same provider after all entities.
		' They count toward the 139 passed to InitClass.
		InitAuditTypedViewMappings()
		InitBankAccountRegisterTypedViewMappings()
		InitBankReconciliationTypedViewMappings()
		InitCashAccountRegisterTypedViewMappings()
		InitCostCenterStatementTypedViewMappings()
		InitCustomerAllocationTypedViewMappings()
		InitCustomerDebtAgingTypedViewMappings()
		InitEmployeeAllocationTypedViewMappings()
		InitGetAccountCountTypedViewMappings()
		InitLookupListTypedViewMappings()
		InitPostStatusTypedViewMappings()
		InitStockLogTypedViewMappings()
		InitTransactionByItemTypedViewMappings()
		InitTransactionListTypedViewMappings()
		InitTransactionUnionTypedViewMappings()
		InitUndepositedPaymentsTypedViewMappings()
		InitVendorAllocationTypedViewMappings()
	End Sub

	''' <summary> Initializes the mappings for the fields and indexes for hierarchy AccountEntity</summary>
	Private Sub InitAccountEntityMappings()
		' The arguments are the element name, catalog "NewDB", schema "Default", table "Account"
		' and the field count. The count 21 equals the number of field mappings that follow, whose
		' indexes run from 0 to 20.
		Me.AddElementMapping("AccountEntity", "NewDB", "Default", "Account", 21)
		' The arguments after the element name are: field name, column name, nullable flag, OleDb
		' type as an integer, length, scale, precision, identity flag, identity source, type
		' converter (Nothing here), .NET type and field index. CntId is the only field flagged as
		' identity, and "@@IDENTITY" names where its generated value comes from after an insert.
		' The same CntId mapping opens all four entities in this file at index 0.
		Me.AddElementFieldMapping("AccountEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' StrAccountId is a non-nullable VarWChar of at most 25 characters. StrParentAccountId and
		' StrAlternativeParentAccountId use the same 25 limit, so an account id fits in either
		' parent column.
		Me.AddElementFieldMapping("AccountEntity", "StrAccountId", "strAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 1)
		' Both description columns pass True as the nullable flag, unlike the id above them. That
		' makes descriptions optional while StrAccountId is required.
		Me.AddElementFieldMapping("AccountEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AccountEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' Integer columns carry precision 10 with no length or scale. 10 is the digit count of
		' Int32.MaxValue, 2147483647.
		Me.AddElementFieldMapping("AccountEntity", "IntIndent", "intIndent", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 4)
		Me.AddElementFieldMapping("AccountEntity", "StrParentAccountId", "strParentAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AccountEntity", "StrAlternativeParentAccountId", "strAlternativeParentAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' Double columns use precision 15, about the number of significant decimal digits a Double
		' holds. Despite the Dec prefix, the .NET type of these totals is System.Double.
		Me.AddElementFieldMapping("AccountEntity", "DecTotalDebit", "decTotalDebit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
		Me.AddElementFieldMapping("AccountEntity", "DecTotalCredit", "decTotalCredit", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		' Boolean columns are given a length of 2 with no precision, and map to System.Boolean.
		Me.AddElementFieldMapping("AccountEntity", "BlnMain", "blnMain", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
		Me.AddElementFieldMapping("AccountEntity", "BlnActive", "blnActive", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
		' UnsignedTinyInt maps to System.Byte with precision 3, the digits of 255. IntAccountType
		' therefore holds only 0 to 255, despite its Int prefix.
		Me.AddElementFieldMapping("AccountEntity", "IntAccountType", "intAccountType", False, CInt(OleDbType.UnsignedTinyInt), 0, 0, 3, False, "", Nothing, GetType(System.Byte), 11)
		Me.AddElementFieldMapping("AccountEntity", "IntFinalAccount", "intFinalAccount", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 12)
		Me.AddElementFieldMapping("AccountEntity", "BlnSystemAccount", "blnSystemAccount", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
		Me.AddElementFieldMapping("AccountEntity", "StrSystemAccountType", "strSystemAccountType", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 14)
		' IntSort is mapped as a nullable Double rather than an integer type, despite its prefix.
		Me.AddElementFieldMapping("AccountEntity", "IntSort", "intSort", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 15)
		' From index 16, Account ends with the five columns shared by all four entities here. They
		' are a SmallInt record version (precision 5, the digits of 32767), the entry date, the
		' user name, the terminal name and a 10-character version string, all non-nullable.
		Me.AddElementFieldMapping("AccountEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 16)
		Me.AddElementFieldMapping("AccountEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 17)
		Me.AddElementFieldMapping("AccountEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 18)
		Me.AddElementFieldMapping("AccountEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 19)
		Me.AddElementFieldMapping("AccountEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 20)
	End Sub

	''' <summary> Initializes the mappings for the fields and indexes for hierarchy AccountChequeEntity</summary>
	Private Sub InitAccountChequeEntityMappings()
		' AccountCheque has 16 fields, so the indexes below run from 0 to 15.
		Me.AddElementMapping("AccountChequeEntity", "NewDB", "Default", "AccountCheque", 16)
		Me.AddElementFieldMapping("AccountChequeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AccountChequeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrChequeId", "strChequeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrBankAccountId", "strBankAccountId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' StrChequeNumber is capped at 10 characters, while StrChequeId and StrBankAccountId allow
		' 25.
		Me.AddElementFieldMapping("AccountChequeEntity", "StrChequeNumber", "strChequeNumber", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrPaidTo", "strPaidTo", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrEntityType", "strEntityType", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrTransactionId", "strTransactionId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 7)
		' DecAmount is nullable, unlike the debit and credit totals on Account. A cheque row may
		' therefore hold no amount.
		Me.AddElementFieldMapping("AccountChequeEntity", "DecAmount", "decAmount", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
		' BlnUsed and BlnVoid are non-nullable booleans, so every cheque row holds an explicit
		' value for each.
		Me.AddElementFieldMapping("AccountChequeEntity", "BlnUsed", "blnUsed", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
		Me.AddElementFieldMapping("AccountChequeEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
		Me.AddElementFieldMapping("AccountChequeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 11)
		Me.AddElementFieldMapping("AccountChequeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 13)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
		Me.AddElementFieldMapping("AccountChequeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 15)
	End Sub

	''' <summary> Initializes the mappings for the fields and indexes for hierarchy AssetEntity</summary>
	Private Sub InitAssetEntityMappings()
		' Asset has 27 fields, indexes 0 to 26, the most of the four entities in this file.
		Me.AddElementMapping("AssetEntity", "NewDB", "Default", "Asset", 27)
		Me.AddElementFieldMapping("AssetEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		' StrAssetId is the only required string among the first 13 fields. Every other column
		' from index 2 to index 12 passes True as its nullable flag.
		Me.AddElementFieldMapping("AssetEntity", "StrAssetId", "strAssetId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AssetEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 2)
		Me.AddElementFieldMapping("AssetEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 3)
		Me.AddElementFieldMapping("AssetEntity", "StrShortCode", "strShortCode", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
		Me.AddElementFieldMapping("AssetEntity", "StrLocationId", "strLocationId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
		Me.AddElementFieldMapping("AssetEntity", "StrAssetTypeId", "strAssetTypeId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' Date columns pass no length, scale or precision. The acquisition and retirement dates
		' are both nullable, so an asset row need not have either set.
		Me.AddElementFieldMapping("AssetEntity", "DtmDateAcquired", "dtmDateAcquired", True, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
		Me.AddElementFieldMapping("AssetEntity", "DtmDateRetired", "dtmDateRetired", True, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 8)
		' StrManufacturerId and StrVendorId allow 40 characters, more than the 25 used for
		' StrAssetId, StrLocationId and StrAssetTypeId.
		Me.AddElementFieldMapping("AssetEntity", "StrManufacturerId", "strManufacturerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 9)
		Me.AddElementFieldMapping("AssetEntity", "StrSerialNumber", "strSerialNumber", True, CInt(OleDbType.VarWChar), 75, 0, 0, False, "", Nothing, GetType(System.String), 10)
		Me.AddElementFieldMapping("AssetEntity", "StrModelNumber", "strModelNumber", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 11)
		Me.AddElementFieldMapping("AssetEntity", "StrVendorId", "strVendorId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
		' The acquisition, residual and current cost columns are all non-nullable Doubles, so each
		' asset row must carry all three.
		Me.AddElementFieldMapping("AssetEntity", "DecAcquisitionCost", "decAcquisitionCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 13)
		Me.AddElementFieldMapping("AssetEntity", "DecResidualValue", "decResidualValue", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 14)
		Me.AddElementFieldMapping("AssetEntity", "DecCurrentCost", "decCurrentCost", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 15)
		Me.AddElementFieldMapping("AssetEntity", "DtmLastDepreciatedDate", "dtmLastDepreciatedDate", True, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 16)
		' IntAssetStatusId is a required Int32 with the usual precision of 10.
		Me.AddElementFieldMapping("AssetEntity", "IntAssetStatusId", "intAssetStatusId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 17)
		' BlnPosted is required, while DtmPostedDate and StrGeneralLedgerId are nullable. An
		' unposted asset can therefore carry the flag with no date or ledger id. AssetDepreciation
		' repeats this trio at indexes 9 to 11.
		Me.AddElementFieldMapping("AssetEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 18)
		Me.AddElementFieldMapping("AssetEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 19)
		Me.AddElementFieldMapping("AssetEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 20)
		Me.AddElementFieldMapping("AssetEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 21)
		Me.AddElementFieldMapping("AssetEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 22)
		Me.AddElementFieldMapping("AssetEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 23)
		Me.AddElementFieldMapping("AssetEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 24)
		Me.AddElementFieldMapping("AssetEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 25)
		Me.AddElementFieldMapping("AssetEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 26)
	End Sub

	''' <summary> Initializes the mappings for the fields and indexes for hierarchy AssetDepreciationEntity</summary>
	Private Sub InitAssetDepreciationEntityMappings()
		' AssetDepreciation has 18 fields, indexes 0 to 17.
		Me.AddElementMapping("AssetDepreciationEntity", "NewDB", "Default", "AssetDepreciation", 18)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrAssetDepreciationId", "strAssetDepreciationId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 2)
		' This StrAssetId has the same 25-character VarWChar type as the Asset element's
		' StrAssetId at index 1. A value from either one fits in the other.
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrAssetId", "strAssetId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 3)
		' DtmDepreciateUntil is required, like DtmDate before it and DecDepreciationValue after
		' it.
		Me.AddElementFieldMapping("AssetDepreciationEntity", "DtmDepreciateUntil", "dtmDepreciateUntil", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 4)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "DecDepreciationValue", "decDepreciationValue", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 5)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 6)
		' StrOriginalDocumentType allows 150 characters, against 40 for StrOriginalDocument. Both
		' are nullable.
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 7)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 8)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 9)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 10)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 11)
		' BlnVoid is required and comes right after the three posting fields, at index 12.
		Me.AddElementFieldMapping("AssetDepreciationEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.[Boolean]), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 12)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 13)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.[Date]), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
		' StrVer closes this element at index 17, one below the count of 18 passed to
		' AddElementMapping for AssetDepreciation.
		Me.AddElementFieldMapping("AssetDepreciationEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 17)
	End Sub

End Class
End Namespace
