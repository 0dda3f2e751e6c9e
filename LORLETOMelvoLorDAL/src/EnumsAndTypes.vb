Option Strict On
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>Enum definition for all entity types. Used for example in the EntityFields2 factory. </summary>
''' <remarks>Using this enum, the TypedListTypes enum and the ElementCreator class you can create dynamically
''' instances of Entity classes, EntityFields objects, EntityCollection classes and TypedList classes.</remarks>
<Serializable()>
Public Enum EntityType
	''' <summary>
	''' Members have no explicit values, so they count from 0 in declaration order. AccountEntity is
	''' 0 and WithdrawalEntity is 121. AccountEntity is also the value of any unassigned EntityType
	''' variable or field, so an unset value looks the same as AccountEntity. Inserting a member
	''' anywhere but the end renumbers every later member, including values already stored or
	''' serialized as integers.
	''' </summary>
	AccountEntity
	AccountChequeEntity
	AssetEntity
	AssetDepreciationEntity
	AssetPurchaseEntity
	AssetPurchaseDetailEntity
	AssetStatusEntity
	AssetTypeEntity
	AssetWasteEntity
	AssetWasteDetailEntity
	AttachmentEntity
	AuditDetailEntity
	AuditMasterEntity
	AuditTypeEntity
	BankEntity
	BankAccountEntity
	BankDepositEntity
	BankDepositCashEntity
	BankDepositDetailEntity
	BenefitTypeEntity
	CashAccountEntity
	CategoryEntity
	CompanyPreferenceEntity
	CostCenterEntity
	CostCenterAllocationEntity
	CreditMemoPurposeEntity
	CurrencyEntity
	CustomerEntity
	CustomerAssetSaleEntity
	CustomerAssetSaleDetailEntity
	CustomerCreditMemoEntity
	CustomerDebitMemoEntity
	CustomerDeliveryNoteEntity
	CustomerDeliveryNoteDetailEntity
	CustomerPaymentVoucherEntity
	CustomerQuotationEntity
	CustomerQuotationDetailEntity
	CustomerReceiptVoucherEntity
	CustomerReturnEntity
	CustomerReturnDetailEntity
	CustomerSaleEntity
	CustomerSaleDetailEntity
	CustomerServiceSaleEntity
	DebitMemoPurposeEntity
	DefaultAccountEntity
	EmployeeEntity
	EmployeeAdditionEntity
	EmployeeAdditionTypeEntity
	EmployeeBenefitsCalculationEntity
	EmployeeDeductionEntity
	EmployeeDeductionTypeEntity
	EmployeeDepartmentEntity
	EmployeeJobTitleEntity
	EmployeeNationalityEntity
	EmployeePaymentVoucherEntity
	EmployeePurposeEntity
	EmployeeReceiptVoucherEntity
	EmployeeSalaryEntity
	EmployeeSalaryDetailEntity
	FinalAccountEntity
	FiscalPeriodEntity
	FiscalYearEntity
	FiscalYearCloseEntity
	GeneralLedgerEntity
	InventoryItemEntity
	InventoryStockEntity
	JournalEntity
	JournalDetailEntity
	LocationEntity
	LogEntity
	ManufacturerEntity
	MiscellaneousExpenseEntity
	MiscellaneousIncomeEntity
	MiscellaneousPaymentEntity
	MiscellaneousPaymentDetailEntity
	MiscellaneousRevenueEntity
	MiscellaneousRevenueDetailEntity
	PayeeEntity
	PaymentTypeEntity
	PaymentVoucherEntity
	PaymentVoucherDetailEntity
	PosEntity
	PosdetailEntity
	PospaymentDetailEntity
	PurchaseEntity
	PurchaseCostEntity
	PurchaseCostTypeEntity
	PurchaseDetailEntity
	PurchaseOrderEntity
	PurchaseOrderDetailEntity
	PurchaseReturnEntity
	PurchaseReturnDetailEntity
	ReceiptVoucherEntity
	ReceiptVoucherDetailEntity
	RegisterEntity
	RequestForProposalEntity
	RequestForProposalDetailEntity
	ScreenEntity
	ServicePurchaseEntity
	StockAdjustmentEntity
	StockAdjustmentDetailEntity
	StockTransferEntity
	StockTransferDetailEntity
	StockWasteEntity
	StockWasteDetailEntity
	SysCounterEntity
	SysMessageEntity
	SysOptionEntity
	SysReportEntity
	SysTableLockEntity
	SystemOptionsEntity
	TransactionEntity
	TransactionTypeEntity
	UnitOfMeasurementEntity
	UserEntity
	VendorEntity
	VendorCreditMemoEntity
	VendorDebitMemoEntity
	VendorPaymentVoucherEntity
	VendorReceiptVoucherEntity
	WarehouseEntity
	WithdrawalEntity
End Enum

''' <summary>
''' Enum to specify the standard Lookup Lists. 
''' </summary>
<Serializable()>
Public Enum StandardLookupList
	''' <summary>
	''' Null is the only member and has value 0, so it is also the value an unassigned
	''' StandardLookupList holds.
	''' </summary>
	Null
End Enum

''' <summary>
''' Contains field index values for the LookupListFields collection, with as value the column name used by the ResolveLookupList standard action.
''' </summary>
<Serializable()>
Public Enum LookupListFieldIndex
	''' <summary>
	''' The members hold integer positions 0 to 6 in declaration order, the same as the entity field
	''' enums below.
	''' </summary>
	StrEntityType	
	StrEntityId	
	StrCompanyNameEn	
	StrCompanyNameAr	
	StrAccountId	
	AccountDescriptionEn	
	AccountDescriptionAr	
	''' <summary>
	''' Equals 7, the number of lookup columns above, following the same end-of-list counting rule
	''' as the entity field enums.
	''' </summary>
	AmountOfFields
End Enum

#Region " Entity Field Enums "
''' <summary>Enum with field indexes for the CustomerReceiptVoucher Entity</summary>
Public Enum CustomerReceiptVoucherFieldIndex
	''' <summary>
	''' Each enum in this region numbers its columns from 0 in declaration order, with no gaps. A
	''' member's value is therefore its position, and AmountOfFields always equals the number of
	''' members above it.
	''' </summary>
	CntId
	StrCustomerReceiptVoucherId
	IntPaymentTypeId
	BlnDepositToCashAccount
	StrCashAccountId
	DtmDate
	StrCustomerId
	StrCurrencyId
	DecExchangeRate
	''' <summary>
	''' DecAmountRate (9) comes before DecAmount (10) here. EmployeeAdditionFieldIndex and
	''' EmployeeDeductionFieldIndex put DecAmount first, so the same name does not mean the same
	''' index across enums.
	''' </summary>
	DecAmountRate
	DecAmount
	StrChequeNo
	DtmChequeDate
	StrBankId
	StrBankAccountId
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnDeposited
	StrBankDepositId
	BlnVoid
	''' <summary>
	''' The trailing columns SintRecVer through StrVer repeat in most stored entities, but their
	''' indexes depend on how many columns come before them. Here they are 26 through 30; in
	''' CustomerReturnFieldIndex they are 18 through 22.
	''' </summary>
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	''' <summary>
	''' Equals 31 because the 31 columns above take 0 through 30. Adding, removing or reordering any
	''' column above moves this count and every later index together. Code holding an index as a raw
	''' integer would then point at a different column.
	''' </summary>
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the CustomerReturnDetail Entity</summary>
Public Enum CustomerReturnDetailFieldIndex
	''' <summary>
	''' Same members in the same order as CustomerSaleDetailFieldIndex, so each column has the same
	''' index in both. For example, DecQty is 6 and AmountOfFields is 10 in each. Changing one enum
	''' alone breaks that match.
	''' </summary>
	CntId
	StrCustomerReturnId
	IntLineNo
	IntSort
	StrProductId
	StrUnitAbbreviation
	DecQty
	DecSalesPrice
	DecCostPrice
	DecDiscount
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the CustomerReturn Entity</summary>
Public Enum CustomerReturnFieldIndex
	CntId
	StrCustomerReturnId
	DtmDate
	StrCustomerId
	StrOriginalDocument
	StrOriginalDocumentType
	BlnCredit
	BlnPrinted
	StrRemarks
	StrWarehouseId
	DecTransactionDiscount
	''' <summary>
	''' In CustomerReturnFieldIndex this column is 11, while in CustomerSaleFieldIndex the column
	''' with the same name is 14; look up the index by name rather than reusing the number.
	''' </summary>
	IntMaxLineNoDetail
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnAllocated
	DecAmountAllocated
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the CustomerSaleDetail Entity</summary>
Public Enum CustomerSaleDetailFieldIndex
	CntId
	StrCustomerSaleId
	IntLineNo
	IntSort
	StrProductId
	StrUnitAbbreviation
	DecQty
	DecSalesPrice
	DecCostPrice
	DecDiscount
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the CustomerSale Entity</summary>
Public Enum CustomerSaleFieldIndex
	CntId
	StrCustomerSaleId
	BlnPaidFullInCash
	BlnDepositToCashAccount
	StrCashAccountId
	DtmDate
	StrLpono
	StrCustomerId
	StrDeliverTo
	StrOriginalDocument
	StrOriginalDocumentType
	StrWarehouseId
	StrRemarks
	DecTransactionDiscount
	IntMaxLineNoDetail
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnPickingListComplete
	DtmExpectedPaymentDate
	BlnAllocated
	DecAmountAllocated
	BlnDeposited
	StrBankDepositId
	StrSalesEmployeeId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the CustomerServiceSale Entity</summary>
Public Enum CustomerServiceSaleFieldIndex
	CntId
	StrCustomerServiceSaleId
	BlnPaidFullInCash
	BlnDepositToCashAccount
	StrCashAccountId
	DtmDate
	StrLpono
	StrCustomerId
	StrDeliverTo
	StrOriginalDocument
	StrOriginalDocumentType
	StrRemarks
	DecTransactionDiscount
	DecTransactionAmount
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	DtmExpectedPaymentDate
	BlnAllocated
	DecAmountAllocated
	BlnDeposited
	StrBankDepositId
	StrSalesEmployeeId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the DebitMemoPurpose Entity</summary>
Public Enum DebitMemoPurposeFieldIndex
	CntId
	IntFiscalYear
	StrDebitMemoPurposeId
	StrDebitMemoFor
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the DefaultAccount Entity</summary>
Public Enum DefaultAccountFieldIndex
	CntId
	IntFiscalYear
	StrMenu
	StrDictionaryValue
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	BlnSystemAccount
	BlnHeaderAccount
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeAddition Entity</summary>
Public Enum EmployeeAdditionFieldIndex
	CntId
	StrEmployeeAdditionId
	StrEmployeeId
	IntMonth
	IntYear
	StrEmployeeAdditionTypeId
	IntSort
	StrDetail
	StrCurrencyId
	DecExchangeRate
	''' <summary>
	''' DecAmount is 10 and DecAmountRate is 11 here, the reverse of the order in the voucher enums.
	''' </summary>
	DecAmount
	DecAmountRate
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeAdditionType Entity</summary>
Public Enum EmployeeAdditionTypeFieldIndex
	CntId
	IntFiscalYear
	StrEmployeeAdditionTypeId
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeAllocation Entity</summary>
Public Enum EmployeeAllocationFieldIndex
	''' <summary>
	''' EntityType has no EmployeeAllocationEntity member. This enum starts with StrEntityType
	''' rather than CntId and carries none of the SintRecVer through StrVer columns, so its indexes
	''' follow a different layout from the stored entities here.
	''' </summary>
	StrEntityType
	DtmTrxDate
	StrTrxNo
	DecTrxAmount
	StrEmployeeId
	BlnPosted
	BlnVoid
	DecAmountAllocated
	BlnAllocated
	StrTrxAllocation
	StrPurposeDescriptionEn
	StrPurposeDescriptionAr
	StrEmployeePurposeId
	StrTransactionTypeEn
	StrTransactionTypeAr
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeBenefitsCalculation Entity</summary>
Public Enum EmployeeBenefitsCalculationFieldIndex
	CntId
	StrEmployeeBenefitsCalculationId
	IntBenefitTypeId
	DtmDate
	StrEmployeeId
	StrCurrencyId
	DecExchangeRate
	DecAmountRate
	DecAmount
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeDeduction Entity</summary>
Public Enum EmployeeDeductionFieldIndex
	CntId
	StrEmployeeDeductionId
	StrEmployeeId
	IntMonth
	IntYear
	StrEmployeeDeductionTypeId
	IntSort
	StrDetail
	StrCurrencyId
	DecExchangeRate
	DecAmount
	DecAmountRate
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeDeductionType Entity</summary>
Public Enum EmployeeDeductionTypeFieldIndex
	CntId
	IntFiscalYear
	StrEmployeeDeductionTypeId
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeDepartment Entity</summary>
Public Enum EmployeeDepartmentFieldIndex
	CntId
	IntSort
	StrEmployeeDepartmentId
	StrDescriptionEn
	StrDescriptionAr
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Employee Entity</summary>
Public Enum EmployeeFieldIndex
	CntId
	StrEmployeeId
	StrFullNameEn
	StrFullNameAr
	StrLoginUsername
	StrEmployeeJobTitleId
	StrEmployeeDepartmentId
	StrEmployeeNationalityId
	StrTelephone
	StrMobile
	StrEmail
	StrPassportNo
	DtmPassportExpiry
	StrResidencyNo
	DtmResidencyExpiry
	StrSalaryAccountId
	StrLoanAccountId
	StrSocialSecurityAccountId
	StrLeaveAllowanceAccountId
	StrIndemnityAllowanceAccountId
	DecSalary
	BlnActive
	DecOpeningBalance
	DtmOpeningBalanceDate
	BlnAllocated
	DecAmountAllocated
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeJobTitle Entity</summary>
Public Enum EmployeeJobTitleFieldIndex
	CntId
	IntSort
	StrEmployeeJobTitleId
	StrDescriptionEn
	StrDescriptionAr
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeNationality Entity</summary>
Public Enum EmployeeNationalityFieldIndex
	CntId
	IntSort
	StrEmployeeNationalityId
	StrDescriptionEn
	StrDescriptionAr
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeePaymentVoucher Entity</summary>
Public Enum EmployeePaymentVoucherFieldIndex
	CntId
	StrEmployeePaymentVoucherId
	IntPaymentTypeId
	DtmDate
	StrEmployeeId
	StrEmployeePurposeId
	StrCurrencyId
	DecExchangeRate
	DecAmountRate
	DecAmount
	StrChequeId
	StrChequeNo
	DtmChequeDate
	StrBankAccountId
	StrCashAccountId
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeePurpose Entity</summary>
Public Enum EmployeePurposeFieldIndex
	CntId
	IntFiscalYear
	StrEmployeePurposeId
	StrPurposeFor
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeReceiptVoucher Entity</summary>
Public Enum EmployeeReceiptVoucherFieldIndex
	CntId
	StrEmployeeReceiptVoucherId
	IntPaymentTypeId
	BlnDepositToCashAccount
	StrCashAccountId
	DtmDate
	StrEmployeeId
	StrEmployeePurposeId
	StrCurrencyId
	DecExchangeRate
	DecAmountRate
	DecAmount
	StrChequeNo
	DtmChequeDate
	StrBankId
	StrBankAccountId
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnDeposited
	StrBankDepositId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeSalaryDetail Entity</summary>
Public Enum EmployeeSalaryDetailFieldIndex
	''' <summary>
	''' The detail lines end with BlnReceived at 21 and carry none of the trailing SintRecVer
	''' through StrVer columns, so AmountOfFields is 22.
	''' </summary>
	CntId
	StrEmployeeSalaryId
	StrEmployeeId
	IntPaymentTypeId
	StrCurrencyId
	DecExchangeRate
	DecSalary
	DecAdditions
	DecDeductions
	DecAmountRate
	DecAmount
	StrChequeId
	StrChequeNo
	DtmChequeDate
	StrBankAccountId
	StrCashAccountId
	StrRemarks
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnReceived
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the EmployeeSalary Entity</summary>
Public Enum EmployeeSalaryFieldIndex
	CntId
	StrEmployeeSalaryId
	DtmDate
	IntMonth
	IntYear
	DecAmount
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the FinalAccount Entity</summary>
Public Enum FinalAccountFieldIndex
	''' <summary>
	''' The key column here is IntFinalAccountId at 0, not CntId; AmountOfFields is 3.
	''' </summary>
	IntFinalAccountId
	StrFinalAccountEn
	StrFinalAccountAr
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the FiscalPeriod Entity</summary>
Public Enum FiscalPeriodFieldIndex
	''' <summary>
	''' There is no CntId here, so IntFiscalYear is index 0. Code that assumes index 0 is CntId
	''' would read the year instead.
	''' </summary>
	IntFiscalYear
	IntFiscalPeriod
	DtmStartDate
	DtmEndDate
	BlnOpen
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the FiscalYearClose Entity</summary>
Public Enum FiscalYearCloseFieldIndex
	CntId
	IntFiscalYear
	DtmDate
	StrReference
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the FiscalYear Entity</summary>
Public Enum FiscalYearFieldIndex
	''' <summary>
	''' Also has no CntId, and AmountOfFields is only 5. IntFiscalYear sits at 0, as it does in
	''' FiscalPeriodFieldIndex.
	''' </summary>
	IntFiscalYear
	DtmStartDate
	DtmEndDate
	DtmOpenDate
	DtmCloseDate
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the GeneralLedger Entity</summary>
Public Enum GeneralLedgerFieldIndex
	CntId
	StrGeneralLedgerId
	DtmDate
	DtmPostDate
	StrTransactionId
	StrTransactionType
	StrCurrencyId
	DecExchangeRate
	StrAccountId
	''' <summary>
	''' The rate columns come before the plain amounts here: DecDebitRate 9, DecCreditRate 10,
	''' DecDebit 11, DecCredit 12. JournalDetailFieldIndex uses the opposite order, so copying
	''' values between the two by position would swap amounts and rates.
	''' </summary>
	DecDebitRate
	DecCreditRate
	DecDebit
	DecCredit
	StrReference
	StrDescriptionEn
	StrDescriptionAr
	BlnUnposted
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the GetAccountCount Entity</summary>
Public Enum GetAccountCountFieldIndex
	''' <summary>
	''' EntityType has no GetAccountCountEntity member either. TotalUses is 0 and StrAccountId is 1,
	''' giving an AmountOfFields of 2.
	''' </summary>
	TotalUses
	StrAccountId
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the InventoryItem Entity</summary>
Public Enum InventoryItemFieldIndex
	CntId
	StrProductId
	StrDescriptionEn
	StrDescriptionAr
	StrShortCode
	StrManufacturerId
	StrProductCategory
	StrUnitOfMeasurement
	DecLastCostPrice
	DecAverageCostPrice
	DecPriceLevel1
	DecPriceLevel2
	DecMaximumDiscount
	DecQuantityOnHand
	DecReorderQuantity
	DecQuantityOnOrder
	BlnActive
	BlnNonStockItem
	BlnTrackSerials
	BlnTrackLot
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the InventoryStock Entity</summary>
Public Enum InventoryStockFieldIndex
	CntId
	StrWarehouseId
	StrProductId
	DecQty
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the JournalDetail Entity</summary>
Public Enum JournalDetailFieldIndex
	CntId
	StrJournalId
	IntLineNo
	StrAccountId
	IntSort
	''' <summary>
	''' DecDebit 5 and DecCredit 6 come before DecDebitRate 7 and DecCreditRate 8, the reverse of
	''' GeneralLedgerFieldIndex.
	''' </summary>
	DecDebit
	DecCredit
	DecDebitRate
	DecCreditRate
	StrDetail
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Journal Entity</summary>
Public Enum JournalFieldIndex
	CntId
	StrJournalId
	DtmDate
	StrCurrencyId
	DecExchangeRate
	StrReference
	IntMaxLineNoDetail
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Location Entity</summary>
Public Enum LocationFieldIndex
	CntId
	StrLocationId
	StrDescriptionEn
	StrDescriptionAr
	IntIndent
	StrParentLocationId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Log Entity</summary>
Public Enum LogFieldIndex
	''' <summary>
	''' There is no SintRecVer column, so DtmDateEntered is 5 here rather than following a
	''' SintRecVer column as in the other enums.
	''' </summary>
	CntId
	StrDescriptionEn
	StrDescriptionAr
	StrActionType
	StrEntityType
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Manufacturer Entity</summary>
Public Enum ManufacturerFieldIndex
	CntId
	IntSort
	StrManufacturerId
	StrManufacturerName
	StrManufacturerAbbreviation
	StrContactName
	StrAddress
	StrCounty
	StrCity
	StrState
	StrZip
	StrCountry
	StrPhone1
	StrPhone2
	StrNotes
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousExpense Entity</summary>
Public Enum MiscellaneousExpenseFieldIndex
	CntId
	IntFiscalYear
	StrMiscellaneousExpenseId
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousIncome Entity</summary>
Public Enum MiscellaneousIncomeFieldIndex
	CntId
	IntFiscalYear
	StrMiscellaneousIncomeId
	StrDescriptionEn
	StrDescriptionAr
	StrAccountId
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousPaymentDetail Entity</summary>
Public Enum MiscellaneousPaymentDetailFieldIndex
	CntId
	StrMiscellaneousPaymentId
	IntLineNo
	StrMiscellaneousExpenseId
	IntSort
	StrDetail
	DecAmount
	DecAmountRate
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousPayment Entity</summary>
Public Enum MiscellaneousPaymentFieldIndex
	CntId
	StrMiscellaneousPaymentId
	IntPaymentTypeId
	DtmDate
	StrCurrencyId
	DecExchangeRate
	DecAmountRate
	DecAmount
	StrPayeeId
	StrChequeId
	StrChequeNo
	DtmChequeDate
	StrBankAccountId
	StrCashAccountId
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousRevenueDetail Entity</summary>
Public Enum MiscellaneousRevenueDetailFieldIndex
	CntId
	StrMiscellaneousRevenueId
	IntLineNo
	StrMiscellaneousIncomeId
	IntSort
	StrDetail
	DecAmount
	DecAmountRate
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the MiscellaneousRevenue Entity</summary>
Public Enum MiscellaneousRevenueFieldIndex
	CntId
	StrMiscellaneousRevenueId
	IntPaymentTypeId
	DtmDate
	StrCurrencyId
	DecExchangeRate
	DecAmountRate
	DecAmount
	StrChequeNo
	DtmChequeDate
	StrBankId
	StrBankAccountId
	StrCashAccountId
	StrRemarks
	BlnPosted
	DtmPostedDate
	StrGeneralLedgerId
	BlnReconciled
	DecAmountReconciled
	BlnAllocated
	DecAmountAllocated
	BlnDeposited
	StrBankDepositId
	BlnVoid
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	''' <summary>
	''' Equals 29; MiscellaneousPaymentFieldIndex has 28, because only this enum has BlnDeposited
	''' and StrBankDepositId while the payment enum has StrPayeeId and StrChequeId.
	''' </summary>
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the Payee Entity</summary>
Public Enum PayeeFieldIndex
	CntId
	IntSort
	StrPayeeId
	StrPayeeEn
	StrPayeeAr
	SintRecVer
	DtmDateEntered
	StrUserName
	StrTerminalName
	StrVer
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the PaymentType Entity</summary>
Public Enum PaymentTypeFieldIndex
	''' <summary>
	''' IntPaymentTypeId is 0 here. The voucher enums store a payment type in their own
	''' IntPaymentTypeId column, whose index differs per enum, for example 2 in
	''' CustomerReceiptVoucherFieldIndex and 3 in EmployeeSalaryDetailFieldIndex.
	''' </summary>
	IntPaymentTypeId
	StrPaymentTypeEn
	StrPaymentTypeAr
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

''' <summary>Enum with field indexes for the PaymentVoucherDetail Entity</summary>
Public Enum PaymentVoucherDetailFieldIndex
	CntId
	StrPaymentVoucherId
	IntLineNo
	IntSort
	StrAccountId
	''' <summary>
	''' DecAmountRate 5 comes before DecAmount 6. MiscellaneousPaymentDetailFieldIndex and
	''' MiscellaneousRevenueDetailFieldIndex instead have DecAmount 6 and DecAmountRate 7.
	''' </summary>
	DecAmountRate
	DecAmount
	StrDetail
	AmountOfFields		'leave this item at the end, it will then return the amount of fields in this enum
End Enum

#End Region
