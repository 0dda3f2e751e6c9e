' Builds the field metadata that the LLBLGen Pro runtime uses for each entity and typed view in
' this data layer. The constructor calls Init, which reserves room for 139 elements and then runs
' one routine per element; each routine registers that element's fields one by one. Init then
' calls ConstructElementFieldStructures with the inheritance info provider singleton to finish the
' structures. Each registration row passes, in order: the element name, the field name and its
' .NET type; the primary-key, foreign-key, read-only and nullable flags; then the field index,
' maximum length, scale and precision. The class is Friend, so only code in this assembly can
' create it.
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase
		
		''' <summary> CTor</summary>
		Friend Sub New()
			' All field metadata is registered during construction, so an instance has every
			' element filled in as soon as New returns; no separate setup call is needed.
			Init()
		End Sub
		
		''' <summary>Inits this instance by creating all IFieldInfo objects and storing them</summary>
		Private Sub Init()
			' Init EntityFieldInfo[] array
			Me.InitClass(139)
			' The 139 given to InitClass just above equals the number of Init…Infos calls in this
			' method: 122 entity routines, ending with InitWithdrawalEntityInfos, and then 17
			' typed-view routines. Adding or removing an element means keeping that count in step
			' with these calls.
			InitAccountEntityInfos()
			InitAccountChequeEntityInfos()
			InitAssetEntityInfos()
			InitAssetDepreciationEntityInfos()
			InitAssetPurchaseEntityInfos()
			InitAssetPurchaseDetailEntityInfos()
			InitAssetStatusEntityInfos()
			InitAssetTypeEntityInfos()
			InitAssetWasteEntityInfos()
			InitAssetWasteDetailEntityInfos()
			InitAttachmentEntityInfos()
			InitAuditDetailEntityInfos()
			InitAuditMasterEntityInfos()
			InitAuditTypeEntityInfos()
			InitBankEntityInfos()
			InitBankAccountEntityInfos()
			InitBankDepositEntityInfos()
			InitBankDepositCashEntityInfos()
			InitBankDepositDetailEntityInfos()
			InitBenefitTypeEntityInfos()
			InitCashAccountEntityInfos()
			InitCategoryEntityInfos()
			InitCompanyPreferenceEntityInfos()
			InitCostCenterEntityInfos()
			InitCostCenterAllocationEntityInfos()
			InitCreditMemoPurposeEntityInfos()
			InitCurrencyEntityInfos()
			InitCustomerEntityInfos()
			InitCustomerAssetSaleEntityInfos()
			InitCustomerAssetSaleDetailEntityInfos()
			InitCustomerCreditMemoEntityInfos()
			InitCustomerDebitMemoEntityInfos()
			InitCustomerDeliveryNoteEntityInfos()
			InitCustomerDeliveryNoteDetailEntityInfos()
			InitCustomerPaymentVoucherEntityInfos()
			InitCustomerQuotationEntityInfos()
			InitCustomerQuotationDetailEntityInfos()
			InitCustomerReceiptVoucherEntityInfos()
			InitCustomerReturnEntityInfos()
			InitCustomerReturnDetailEntityInfos()
			InitCustomerSaleEntityInfos()
			InitCustomerSaleDetailEntityInfos()
			InitCustomerServiceSaleEntityInfos()
			InitDebitMemoPurposeEntityInfos()
			InitDefaultAccountEntityInfos()
			InitEmployeeEntityInfos()
			InitEmployeeAdditionEntityInfos()
			InitEmployeeAdditionTypeEntityInfos()
			InitEmployeeBenefitsCalculationEntityInfos()
			InitEmployeeDeductionEntityInfos()
			InitEmployeeDeductionTypeEntityInfos()
			InitEmployeeDepartmentEntityInfos()
			InitEmployeeJobTitleEntityInfos()
			InitEmployeeNationalityEntityInfos()
			InitEmployeePaymentVoucherEntityInfos()
			InitEmployeePurposeEntityInfos()
			InitEmployeeReceiptVoucherEntityInfos()
			InitEmployeeSalaryEntityInfos()
			InitEmployeeSalaryDetailEntityInfos()
			InitFinalAccountEntityInfos()
			InitFiscalPeriodEntityInfos()
			InitFiscalYearEntityInfos()
			InitFiscalYearCloseEntityInfos()
			InitGeneralLedgerEntityInfos()
			InitInventoryItemEntityInfos()
			InitInventoryStockEntityInfos()
			InitJournalEntityInfos()
			InitJournalDetailEntityInfos()
			InitLocationEntityInfos()
			InitLogEntityInfos()
			InitManufacturerEntityInfos()
			InitMiscellaneousExpenseEntityInfos()
			InitMiscellaneousIncomeEntityInfos()
			InitMiscellaneousPaymentEntityInfos()
			InitMiscellaneousPaymentDetailEntityInfos()
			InitMiscellaneousRevenueEntityInfos()
			InitMiscellaneousRevenueDetailEntityInfos()
			InitPayeeEntityInfos()
			InitPaymentTypeEntityInfos()
			InitPaymentVoucherEntityInfos()
			InitPaymentVoucherDetailEntityInfos()
			InitPosEntityInfos()
			InitPosdetailEntityInfos()
			InitPospaymentDetailEntityInfos()
			InitPurchaseEntityInfos()
			InitPurchaseCostEntityInfos()
			InitPurchaseCostTypeEntityInfos()
			InitPurchaseDetailEntityInfos()
			InitPurchaseOrderEntityInfos()
			InitPurchaseOrderDetailEntityInfos()
			InitPurchaseReturnEntityInfos()
			InitPurchaseReturnDetailEntityInfos()
			InitReceiptVoucherEntityInfos()
			InitReceiptVoucherDetailEntityInfos()
			InitRegisterEntityInfos()
			InitRequestForProposalEntityInfos()
			InitRequestForProposalDetailEntityInfos()
			InitScreenEntityInfos()
			InitServicePurchaseEntityInfos()
			InitStockAdjustmentEntityInfos()
			InitStockAdjustmentDetailEntityInfos()
			InitStockTransferEntityInfos()
			InitStockTransferDetailEntityInfos()
			InitStockWasteEntityInfos()
			InitStockWasteDetailEntityInfos()
			InitSysCounterEntityInfos()
			InitSysMessageEntityInfos()
			InitSysOptionEntityInfos()
			InitSysReportEntityInfos()
			InitSysTableLockEntityInfos()
			InitSystemOptionsEntityInfos()
			InitTransactionEntityInfos()
			InitTransactionTypeEntityInfos()
			InitUnitOfMeasurementEntityInfos()
			InitUserEntityInfos()
			InitVendorEntityInfos()
			InitVendorCreditMemoEntityInfos()
			InitVendorDebitMemoEntityInfos()
			InitVendorPaymentVoucherEntityInfos()
			InitVendorReceiptVoucherEntityInfos()
			InitWarehouseEntityInfos()
			InitWithdrawalEntityInfos()
			' From here to the end of the list, the calls register typed views instead of
			' entities; these 17 calls plus the 122 entity calls above make up the 139 passed to
			' InitClass.
			InitAuditTypedViewInfos()
			InitBankAccountRegisterTypedViewInfos()
			InitBankReconciliationTypedViewInfos()
			InitCashAccountRegisterTypedViewInfos()
			InitCostCenterStatementTypedViewInfos()
			InitCustomerAllocationTypedViewInfos()
			InitCustomerDebtAgingTypedViewInfos()
			InitEmployeeAllocationTypedViewInfos()
			InitGetAccountCountTypedViewInfos()
			InitLookupListTypedViewInfos()
			InitPostStatusTypedViewInfos()
			InitStockLogTypedViewInfos()
			InitTransactionByItemTypedViewInfos()
			InitTransactionListTypedViewInfos()
			InitTransactionUnionTypedViewInfos()
			InitUndepositedPaymentsTypedViewInfos()
			InitVendorAllocationTypedViewInfos()
			' This is the last step so that it sees every field registered by the calls above. It
			' receives the inheritance info provider singleton, so the structures are built with
			' that provider's inheritance information.
			Me.ConstructElementFieldStructures(InheritanceInfoProviderSingleton.GetInstance())
		End Sub
		
		''' <summary>Inits AccountEntity's FieldInfo objects</summary>
		Private Sub InitAccountEntityInfos()
			' CntId is read-only but is not the key. StrAccountId on the next row is the primary
			' key, so an account is identified by its string code rather than by this counter. The
			' same read-only CntId at index 0 opens most entities in this file.
			Me.AddElementFieldInfo("AccountEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			' The key is a String of at most 25 characters. StrParentAccountId and
			' StrAlternativeParentAccountId below use the same length, 25.
			Me.AddElementFieldInfo("AccountEntity", "StrAccountId", GetType(String), True, False, False, False,  1, 25, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  2, 100, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  3, 100, 0,0)
			' Precision follows the digit count of the type. Integer gets 10 because its largest
			' value, 2147483647, has 10 digits; Short rows get 5 (32767), and the Byte row
			' IntAccountType gets 3 (255). String rows carry a maximum length instead and leave
			' precision 0.
			Me.AddElementFieldInfo("AccountEntity", "IntIndent", GetType(Integer), False, False, False, False,  4, 0, 0,10)
			Me.AddElementFieldInfo("AccountEntity", "StrParentAccountId", GetType(String), False, False, False, True,  5, 25, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrAlternativeParentAccountId", GetType(String), False, False, False, True,  6, 25, 0,0)
			' Double fields use precision 15 with scale 0, which matches the roughly 15
			' significant decimal digits a Double holds.
			Me.AddElementFieldInfo("AccountEntity", "DecTotalDebit", GetType(Double), False, False, False, False,  7, 0, 0,15)
			Me.AddElementFieldInfo("AccountEntity", "DecTotalCredit", GetType(Double), False, False, False, False,  8, 0, 0,15)
			' Boolean fields carry a length of 2 and no precision, and every Boolean row in this
			' file follows that pattern.
			Me.AddElementFieldInfo("AccountEntity", "BlnMain", GetType(Boolean), False, False, False, False,  9, 2, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "BlnActive", GetType(Boolean), False, False, False, False,  10, 2, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "IntAccountType", GetType(Byte), False, False, False, False,  11, 0, 0,3)
			' IntFinalAccount is the only foreign key of this entity, and it is flagged
			' non-nullable.
			Me.AddElementFieldInfo("AccountEntity", "IntFinalAccount", GetType(Integer), False, True, False, False,  12, 0, 0,10)
			Me.AddElementFieldInfo("AccountEntity", "BlnSystemAccount", GetType(Boolean), False, False, False, False,  13, 2, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrSystemAccountType", GetType(String), False, False, False, False,  14, 25, 0,0)
			' Unlike the other value-type fields here, IntSort is nullable, so its type is
			' declared as Nullable(Of Double) to match the nullable flag. Nullable String fields
			' such as StrDescriptionEn keep the plain String type, because a reference type can
			' already be Nothing.
			Me.AddElementFieldInfo("AccountEntity", "IntSort", GetType(System.Nullable(Of Double)), False, False, False, True,  15, 0, 0,15)
			' SintRecVer through StrVer form a trailing block of five non-nullable fields: Short,
			' DateTime, String 50, String 50 and String 10. The block recurs at the end of every
			' entity in this file except AssetPurchaseDetailEntity and AssetStatusEntity.
			Me.AddElementFieldInfo("AccountEntity", "SintRecVer", GetType(Short), False, False, False, False,  16, 0, 0,5)
			Me.AddElementFieldInfo("AccountEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  17, 0, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrUserName", GetType(String), False, False, False, False,  18, 50, 0,0)
			Me.AddElementFieldInfo("AccountEntity", "StrTerminalName", GetType(String), False, False, False, False,  19, 50, 0,0)
			' Indexes run from 0 to 20 in row order, giving this entity 21 fields, so a field
			' appended after StrVer would take index 21.
			Me.AddElementFieldInfo("AccountEntity", "StrVer", GetType(String), False, False, False, False,  20, 10, 0,0)
		End Sub
		
		''' <summary>Inits AccountChequeEntity's FieldInfo objects</summary>
		Private Sub InitAccountChequeEntityInfos()
			' Laid out like AccountEntity: read-only CntId sits at index 0 and a string business
			' key, StrChequeId, sits at index 2. IntFiscalYear sits between them as a plain field
			' with no key, read-only or nullable flag.
			Me.AddElementFieldInfo("AccountChequeEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AccountChequeEntity", "IntFiscalYear", GetType(Integer), False, False, False, False,  1, 0, 0,10)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrChequeId", GetType(String), True, False, False, False,  2, 25, 0,0)
			' StrBankAccountId is a required foreign key with length 25, the same length as
			' StrAccountId.
			Me.AddElementFieldInfo("AccountChequeEntity", "StrBankAccountId", GetType(String), False, True, False, False,  3, 25, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrChequeNumber", GetType(String), False, False, False, False,  4, 10, 0,0)
			' StrPaidTo allows up to 255 characters, the widest length used in this file, and may
			' be Nothing.
			Me.AddElementFieldInfo("AccountChequeEntity", "StrPaidTo", GetType(String), False, False, False, True,  5, 255, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrEntityType", GetType(String), False, False, False, True,  6, 40, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrTransactionId", GetType(String), False, False, False, True,  7, 40, 0,0)
			' DecAmount is the only nullable numeric field in this entity, so it uses Nullable(Of
			' Double) while keeping precision 15.
			Me.AddElementFieldInfo("AccountChequeEntity", "DecAmount", GetType(System.Nullable(Of Double)), False, False, False, True,  8, 0, 0,15)
			Me.AddElementFieldInfo("AccountChequeEntity", "BlnUsed", GetType(Boolean), False, False, False, False,  9, 2, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  10, 2, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "SintRecVer", GetType(Short), False, False, False, False,  11, 0, 0,5)
			Me.AddElementFieldInfo("AccountChequeEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  12, 0, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrUserName", GetType(String), False, False, False, False,  13, 50, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrTerminalName", GetType(String), False, False, False, False,  14, 50, 0,0)
			Me.AddElementFieldInfo("AccountChequeEntity", "StrVer", GetType(String), False, False, False, False,  15, 10, 0,0)
		End Sub
		
		''' <summary>Inits AssetEntity's FieldInfo objects</summary>
		Private Sub InitAssetEntityInfos()
			Me.AddElementFieldInfo("AssetEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetEntity", "StrAssetId", GetType(String), True, False, False, False,  1, 25, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  2, 255, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  3, 255, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrShortCode", GetType(String), False, False, False, True,  4, 40, 0,0)
			' AssetEntity has five foreign keys with different nullability. StrLocationId,
			' StrAssetTypeId, StrManufacturerId and StrVendorId are nullable strings, but
			' IntAssetStatusId is a non-nullable Integer.
			Me.AddElementFieldInfo("AssetEntity", "StrLocationId", GetType(String), False, True, False, True,  5, 25, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrAssetTypeId", GetType(String), False, True, False, True,  6, 25, 0,0)
			' Optional dates use Nullable(Of DateTime) with the nullable flag set, while mandatory
			' ones such as DtmDateEntered stay plain DateTime. Every DateTime row records 0 for
			' length, scale and precision.
			Me.AddElementFieldInfo("AssetEntity", "DtmDateAcquired", GetType(System.Nullable(Of DateTime)), False, False, False, True,  7, 0, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "DtmDateRetired", GetType(System.Nullable(Of DateTime)), False, False, False, True,  8, 0, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrManufacturerId", GetType(String), False, True, False, True,  9, 40, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrSerialNumber", GetType(String), False, False, False, True,  10, 75, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrModelNumber", GetType(String), False, False, False, True,  11, 50, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrVendorId", GetType(String), False, True, False, True,  12, 40, 0,0)
			' The acquisition, residual and current cost values are non-nullable Doubles. Of the
			' fields around them, DtmLastDepreciatedDate, DtmPostedDate and StrGeneralLedgerId are
			' nullable.
			Me.AddElementFieldInfo("AssetEntity", "DecAcquisitionCost", GetType(Double), False, False, False, False,  13, 0, 0,15)
			Me.AddElementFieldInfo("AssetEntity", "DecResidualValue", GetType(Double), False, False, False, False,  14, 0, 0,15)
			Me.AddElementFieldInfo("AssetEntity", "DecCurrentCost", GetType(Double), False, False, False, False,  15, 0, 0,15)
			Me.AddElementFieldInfo("AssetEntity", "DtmLastDepreciatedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  16, 0, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "IntAssetStatusId", GetType(Integer), False, True, False, False,  17, 0, 0,10)
			' BlnPosted is required, but DtmPostedDate and StrGeneralLedgerId are nullable, so a
			' record can hold the flag without a date or ledger id. The same three fields appear,
			' with the same flags, in AssetDepreciationEntity and AssetPurchaseEntity.
			Me.AddElementFieldInfo("AssetEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  18, 2, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  19, 0, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  20, 40, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrRemarks", GetType(String), False, False, False, True,  21, 255, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "SintRecVer", GetType(Short), False, False, False, False,  22, 0, 0,5)
			Me.AddElementFieldInfo("AssetEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  23, 0, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrUserName", GetType(String), False, False, False, False,  24, 50, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrTerminalName", GetType(String), False, False, False, False,  25, 50, 0,0)
			Me.AddElementFieldInfo("AssetEntity", "StrVer", GetType(String), False, False, False, False,  26, 10, 0,0)
		End Sub
		
		''' <summary>Inits AssetDepreciationEntity's FieldInfo objects</summary>
		Private Sub InitAssetDepreciationEntityInfos()
			' The key is StrAssetDepreciationId, which allows 40 characters, wider than the 25
			' used for StrAssetId. StrAssetId at index 3 is a required foreign key.
			Me.AddElementFieldInfo("AssetDepreciationEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrAssetDepreciationId", GetType(String), True, False, False, False,  1, 40, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "DtmDate", GetType(DateTime), False, False, False, False,  2, 0, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrAssetId", GetType(String), False, True, False, False,  3, 25, 0,0)
			' DtmDate and DtmDepreciateUntil are both required plain DateTime fields.
			' DecDepreciationValue is a required Double with precision 15.
			Me.AddElementFieldInfo("AssetDepreciationEntity", "DtmDepreciateUntil", GetType(DateTime), False, False, False, False,  4, 0, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "DecDepreciationValue", GetType(Double), False, False, False, False,  5, 0, 0,15)
			' StrOriginalDocument (40) and StrOriginalDocumentType (150) are nullable, and they
			' appear with the same lengths and flags in AssetPurchaseEntity.
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrOriginalDocument", GetType(String), False, False, False, True,  6, 40, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrOriginalDocumentType", GetType(String), False, False, False, True,  7, 150, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrRemarks", GetType(String), False, False, False, True,  8, 255, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  9, 2, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  10, 0, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  11, 40, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  12, 2, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "SintRecVer", GetType(Short), False, False, False, False,  13, 0, 0,5)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  14, 0, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrUserName", GetType(String), False, False, False, False,  15, 50, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrTerminalName", GetType(String), False, False, False, False,  16, 50, 0,0)
			Me.AddElementFieldInfo("AssetDepreciationEntity", "StrVer", GetType(String), False, False, False, False,  17, 10, 0,0)
		End Sub
		
		''' <summary>Inits AssetPurchaseEntity's FieldInfo objects</summary>
		Private Sub InitAssetPurchaseEntityInfos()
			' AssetPurchaseEntity has three foreign keys, StrVendorId, StrCurrencyId and
			' StrWarehouseId, and none of them is nullable.
			Me.AddElementFieldInfo("AssetPurchaseEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrAssetPurchaseId", GetType(String), True, False, False, False,  1, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DtmDate", GetType(DateTime), False, False, False, False,  2, 0, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrVendorId", GetType(String), False, True, False, False,  3, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrOriginalDocument", GetType(String), False, False, False, True,  4, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrOriginalDocumentType", GetType(String), False, False, False, True,  5, 150, 0,0)
			' StrCurrencyId is limited to 3 characters and is required. DecExchangeRate and
			' DecExchangeFactor, which follow it, are also required Doubles.
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrCurrencyId", GetType(String), False, True, False, False,  6, 3, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DecExchangeRate", GetType(Double), False, False, False, False,  7, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DecExchangeFactor", GetType(Double), False, False, False, False,  8, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrRemarks", GetType(String), False, False, False, True,  9, 255, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrWarehouseId", GetType(String), False, True, False, False,  10, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrVendorAssetPurchaseNumber", GetType(String), False, False, False, True,  11, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DecOtherExpenses", GetType(Double), False, False, False, False,  12, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DecTransactionDiscount", GetType(Double), False, False, False, False,  13, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  14, 2, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  15, 0, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  16, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  17, 0, 0,0)
			' BlnAllocated and DecAmountAllocated are both non-nullable, so DecAmountAllocated
			' cannot be Nothing even when the flag is False.
			Me.AddElementFieldInfo("AssetPurchaseEntity", "BlnAllocated", GetType(Boolean), False, False, False, False,  18, 2, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DecAmountAllocated", GetType(Double), False, False, False, False,  19, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  20, 2, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "SintRecVer", GetType(Short), False, False, False, False,  21, 0, 0,5)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  22, 0, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrUserName", GetType(String), False, False, False, False,  23, 50, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrTerminalName", GetType(String), False, False, False, False,  24, 50, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseEntity", "StrVer", GetType(String), False, False, False, False,  25, 10, 0,0)
		End Sub
		
		''' <summary>Inits AssetPurchaseDetailEntity's FieldInfo objects</summary>
		Private Sub InitAssetPurchaseDetailEntityInfos()
			' Detail rows have a composite primary key made of StrAssetPurchaseId, which is also
			' flagged as a foreign key, and IntLineNo. A row is identified only by both values
			' together; CntId is read-only here too and is not part of the key.
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "StrAssetPurchaseId", GetType(String), True, True, False, False,  1, 40, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "IntLineNo", GetType(Integer), True, False, False, False,  2, 0, 0,10)
			' IntSort is a required Integer that is separate from IntLineNo and carries no key
			' flag.
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "IntSort", GetType(Integer), False, False, False, False,  3, 0, 0,10)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "StrSerial", GetType(String), False, False, False, True,  4, 5, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "StrAssetId", GetType(String), False, True, False, False,  5, 25, 0,0)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "StrUnitAbbreviation", GetType(String), False, False, False, True,  6, 3, 0,0)
			' DecQty, DecForeignCurrencyCost and DecCost are all required Doubles with precision
			' 15.
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "DecQty", GetType(Double), False, False, False, False,  7, 0, 0,15)
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "DecForeignCurrencyCost", GetType(Double), False, False, False, False,  8, 0, 0,15)
			' DecCost is the last field, at index 9, so this entity has 10 fields and no trailing
			' SintRecVer-to-StrVer block.
			Me.AddElementFieldInfo("AssetPurchaseDetailEntity", "DecCost", GetType(Double), False, False, False, False,  9, 0, 0,15)
		End Sub
		
		''' <summary>Inits AssetStatusEntity's FieldInfo objects</summary>
		Private Sub InitAssetStatusEntityInfos()
			' AssetStatusEntity has no CntId. Its primary key, IntAssetStatusId, is an Integer
			' that is not read-only, and it has the same name and type as the required foreign key
			' on AssetEntity.
			Me.AddElementFieldInfo("AssetStatusEntity", "IntAssetStatusId", GetType(Integer), True, False, False, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetStatusEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  1, 100, 0,0)
			Me.AddElementFieldInfo("AssetStatusEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  2, 100, 0,0)
		End Sub
		
		''' <summary>Inits AssetTypeEntity's FieldInfo objects</summary>
		Private Sub InitAssetTypeEntityInfos()
			' Follows the AccountChequeEntity layout: read-only CntId at index 0, IntFiscalYear at
			' index 1 with no key flag, and the 25-character string key StrAssetTypeId at index 2.
			' That key has the same length as the StrAssetTypeId foreign key on AssetEntity.
			Me.AddElementFieldInfo("AssetTypeEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0,10)
			Me.AddElementFieldInfo("AssetTypeEntity", "IntFiscalYear", GetType(Integer), False, False, False, False,  1, 0, 0,10)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrAssetTypeId", GetType(String), True, False, False, False,  2, 25, 0,0)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  3, 100, 0,0)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  4, 100, 0,0)
			' IntDepreciationPeriod is a required Integer with precision 10.
			Me.AddElementFieldInfo("AssetTypeEntity", "IntDepreciationPeriod", GetType(Integer), False, False, False, False,  5, 0, 0,10)
			Me.AddElementFieldInfo("AssetTypeEntity", "SintRecVer", GetType(Short), False, False, False, False,  6, 0, 0,5)
			Me.AddElementFieldInfo("AssetTypeEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  7, 0, 0,0)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrUserName", GetType(String), False, False, False, False,  8, 50, 0,0)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrTerminalName", GetType(String), False, False, False, False,  9, 50, 0,0)
			Me.AddElementFieldInfo("AssetTypeEntity", "StrVer", GetType(String), False, False, False, False,  10, 10, 0,0)
		End Sub
		
	End Class
End Namespace
