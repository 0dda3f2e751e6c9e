''' <summary>
''' Declares one enum per record shape, giving the zero-based position of each field so code can
''' refer to a field by name rather than by a bare number. No member has an explicit value, so the
''' language numbers members 0, 1, 2 and onward in declaration order. The closing AmountOfFields
''' member of each field enum therefore equals the number of fields before it; RegisterFieldIndex,
''' for example, gives Name 0, Company 1 and AmountOfFields 2. A value depends only on where the
''' member sits, so inserting, removing or reordering a member renumbers everything after it.
''' Members with the same name often have different values in different enums, and TypedViewType
''' lists names without any count member.
''' </summary>
Public Enum PaymentVoucherFieldIndex
    CntId
    StrPaymentVoucherId
    IntPaymentType
    IntPaymentTypeId
    DtmDate
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
    StrChequeNo
    DtmChequeDate
    StrBankId
    StrAccountId
    StrRemarks
    StrManualVoucherNumber
    IntMaxLineNoDetail
    BlnPosted
    DtmPostedDate
    StrGeneralLedgerId
    BlnReconciled
    DecAmountReconciled
    BlnVoid
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    ''' <summary>
    ''' Twenty-seven members come before this one, CntId at 0 through StrVer at 26, so it equals 27.
    ''' </summary>
    AmountOfFields
End Enum
''' <summary>
''' DtmDate is 2 here but 4 in PaymentVoucherFieldIndex, because no payment or currency fields come
''' before it. A position has meaning only within its own enum.
''' </summary>
Public Enum PosFieldIndex
    CntId
    StrPosid
    DtmDate
    StrCustomerId
    StrWarehouseId
    DecTransactionDiscount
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
    ''' <summary>
    ''' Sixteen fields sit at 0 through 15, so AmountOfFields is 16.
    ''' </summary>
    AmountOfFields
End Enum
''' <summary>
''' StrPosid is at 1, as in PosFieldIndex. IntLineNo and IntSort follow at 2 and 3, which is the
''' same opening layout the other detail enums use after their own key.
''' </summary>
Public Enum PosdetailFieldIndex
    CntId
    StrPosid
    IntLineNo
    IntSort
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecSalesPrice
    DecCostPrice
    DecDiscount
    AmountOfFields
End Enum
''' <summary>
''' Unlike the other detail enums, this one has no IntLineNo. IntPaymentMethodId takes position 2
''' and IntSort stays at 3.
''' </summary>
Public Enum PospaymentDetailFieldIndex
    CntId
    StrPosid
    IntPaymentMethodId
    IntSort
    DecAmount
    StrCardNumber
    StrAuthorizationCode
    AmountOfFields
End Enum
''' <summary>
''' There is no leading CntId, so StrEntityType starts at 0. TransactionListFieldIndex uses the same
''' eight positions and differs only in the name of its first member.
''' </summary>
Public Enum PostStatusFieldIndex
    StrEntityType
    StrTrxNo
    DtmDate
    DecTrxAmount
    BlnPosted
    BlnVoid
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum
Public Enum PurchaseCostFieldIndex
    CntId
    StrPurchaseCostId
    DtmDate
    StrVendorId
    StrOriginalDocument
    StrOriginalDocumentType
    StrCurrencyId
    StrPurchaseCostTypeId
    DecExchangeRate
    StrRemarks
    StrPurchaseId
    DecTransactionDiscount
    DecTransactionAmount
    BlnPosted
    DtmPostedDate
    StrGeneralLedgerId
    DtmExpectedPaymentDate
    BlnAllocated
    DecAmountAllocated
    BlnVoid
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum PurchaseCostTypeFieldIndex
    CntId
    IntFiscalYear
    StrPurchaseCostTypeId
    StrDescriptionEn
    StrDescriptionAr
    StrAccountId
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum PurchaseDetailFieldIndex
    CntId
    StrPurchaseId
    IntLineNo
    IntSort
    StrSerial
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecForeignCurrencyCost
    DecCost
    AmountOfFields
End Enum
''' <summary>
''' DecExchangeFactor at 8 pushes StrRemarks to 9, while PurchaseOrderFieldIndex has StrRemarks at
''' 8. From that point the two layouts differ, so an index from one enum cannot be used for the
''' other.
''' </summary>
Public Enum PurchaseFieldIndex
    CntId
    StrPurchaseId
    DtmDate
    StrVendorId
    StrOriginalDocument
    StrOriginalDocumentType
    StrCurrencyId
    DecExchangeRate
    DecExchangeFactor
    StrRemarks
    StrWarehouseId
    StrVendorPurchaseNumber
    DecOtherExpenses
    DecTransactionDiscount
    BlnPosted
    DtmPostedDate
    StrGeneralLedgerId
    DtmExpectedPaymentDate
    BlnAllocated
    DecAmountAllocated
    BlnVoid
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    ''' <summary>
    ''' Twenty-six fields give AmountOfFields the value 26. The five trailing members, SintRecVer
    ''' through StrVer, occupy 21 to 25.
    ''' </summary>
    AmountOfFields
End Enum
Public Enum PurchaseOrderDetailFieldIndex
    CntId
    StrPurchaseOrderId
    IntLineNo
    IntSort
    StrSerial
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecForeignCurrencyCost
    DecCost
    AmountOfFields
End Enum
Public Enum PurchaseOrderFieldIndex
    CntId
    StrPurchaseOrderId
    DtmDate
    StrVendorId
    StrOriginalDocument
    StrOriginalDocumentType
    StrCurrencyId
    DecExchangeRate
    StrRemarks
    StrWarehouseId
    StrVendorPurchaseNumber
    DecOtherExpenses
    DecTransactionDiscount
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum PurchaseReturnDetailFieldIndex
    CntId
    StrPurchaseReturnId
    IntLineNo
    IntSort
    StrSerial
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecForeignCurrencyCost
    DecCost
    AmountOfFields
End Enum
Public Enum PurchaseReturnFieldIndex
    CntId
    StrPurchaseReturnId
    DtmDate
    StrVendorId
    StrOriginalDocument
    StrOriginalDocumentType
    StrCurrencyId
    DecExchangeRate
    StrRemarks
    StrWarehouseId
    StrVendorPurchaseNumber
    DecTransactionDiscount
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
    AmountOfFields
End Enum
Public Enum ReceiptVoucherDetailFieldIndex
    CntId
    StrReceiptVoucherId
    IntLineNo
    IntSort
    StrAccountId
    DecAmountRate
    DecAmount
    StrDetail
    AmountOfFields
End Enum
''' <summary>
''' This layout matches PaymentVoucherFieldIndex up to StrRemarks at 13, with IntReceiptType where
''' that enum has IntPaymentType. It has no StrManualVoucherNumber, so IntMaxLineNoDetail is 14 here
''' and 15 there, and AmountOfFields is 26 rather than 27.
''' </summary>
Public Enum ReceiptVoucherFieldIndex
    CntId
    StrReceiptVoucherId
    IntReceiptType
    IntPaymentTypeId
    DtmDate
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
    StrChequeNo
    DtmChequeDate
    StrBankId
    StrAccountId
    StrRemarks
    IntMaxLineNoDetail
    BlnPosted
    DtmPostedDate
    StrGeneralLedgerId
    BlnReconciled
    DecAmountReconciled
    BlnVoid
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
''' <summary>
''' This is the shortest field enum: Name 0, Company 1 and AmountOfFields 2.
''' </summary>
Public Enum RegisterFieldIndex
    Name
    Company
    AmountOfFields
End Enum
Public Enum RequestForProposalDetailFieldIndex
    CntId
    StrRfpid
    IntLineNo
    IntSort
    StrSerial
    StrProductId
    StrUnitAbbreviation
    DecQty
    AmountOfFields
End Enum
Public Enum RequestForProposalFieldIndex
    CntId
    StrRfpid
    DtmDate
    StrVendorId
    StrRemarks
    IntMaxLineNoDetail
    BlnApproved
    DtmApprovalDate
    StrApprovedBy
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum ScreenFieldIndex
    CntId
    IntSort
    StrMenu
    StrScreenId
    StrNameEn
    StrNameAr
    BlnSecurityPermission
    AmountOfFields
End Enum
Public Enum ServicePurchaseFieldIndex
    CntId
    StrServicePurchaseId
    DtmDate
    StrVendorId
    StrOriginalDocument
    StrOriginalDocumentType
    StrCurrencyId
    DecExpenses
    DecExchangeRate
    StrRemarks
    StrVendorPurchaseNumber
    DecTransactionDiscount
    DecTransactionAmount
    BlnPosted
    DtmPostedDate
    StrGeneralLedgerId
    DtmExpectedPaymentDate
    BlnAllocated
    DecAmountAllocated
    BlnVoid
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum StockAdjustmentDetailFieldIndex
    CntId
    StrStockAdjustmentId
    IntLineNo
    IntSort
    StrProductId
    StrUnitAbbreviation
    DecBookQty
    DecActualQty
    DecCostPrice
    AmountOfFields
End Enum
Public Enum StockAdjustmentFieldIndex
    CntId
    StrStockAdjustmentId
    DtmDate
    StrWarehouseId
    StrRemarks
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
    AmountOfFields
End Enum
''' <summary>
''' StockLogFieldIndex and TransactionUnionFieldIndex share positions 0 to 5, TrxType through Qty.
''' TransactionUnion then places Amount at 6, which moves PartyNameAr from 6 to 7. StockLog instead
''' ends with TrxProduct at 9, so both enums reach AmountOfFields 10.
''' </summary>
Public Enum StockLogFieldIndex
    TrxType
    TrxDate
    TrxNo
    Party
    PartyName
    Qty
    PartyNameAr
    StrTransactionTypeEn
    StrTransactionTypeAr
    TrxProduct
    AmountOfFields
End Enum
''' <summary>
''' There is no CntId and none of the trailing SintRecVer to StrVer members. Seventeen fields run
''' from StrWarehouseId at 0 to BlnNonStockItem at 16.
''' </summary>
Public Enum StockQueryTypedListFieldIndex
    StrWarehouseId
    StrProductId
    DecQty
    DecLastCostPrice
    StrProductCategory
    StrManufacturerId
    DecAverageCostPrice
    DecPriceLevel1
    DecPriceLevel2
    DecMaximumDiscount
    DecQuantityOnHand
    DecReorderQuantity
    DecQuantityOnOrder
    BlnActive
    StrDescriptionEn
    StrDescriptionAr
    BlnNonStockItem
    AmountOfFields
End Enum
Public Enum StockTransferDetailFieldIndex
    CntId
    StrStockTransferId
    IntLineNo
    IntSort
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecCostPrice
    AmountOfFields
End Enum
Public Enum StockTransferFieldIndex
    CntId
    StrStockTransferId
    StrOriginalDocument
    StrOriginalDocumentType
    DtmDate
    StrWarehouseFromId
    StrWarehouseToId
    StrRemarks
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
    AmountOfFields
End Enum
''' <summary>
''' The layout is the same as StockTransferDetailFieldIndex, with eight fields; only the key at 1
''' has a different name.
''' </summary>
Public Enum StockWasteDetailFieldIndex
    CntId
    StrStockWasteId
    IntLineNo
    IntSort
    StrProductId
    StrUnitAbbreviation
    DecQty
    DecCostPrice
    AmountOfFields
End Enum
''' <summary>
''' StrWarehouseFromId is at 5 here, but there is no StrWarehouseToId or IntMaxLineNoDetail. As a
''' result StrRemarks is 6 here and 7 in StockTransferFieldIndex, and AmountOfFields is 16 rather
''' than 18.
''' </summary>
Public Enum StockWasteFieldIndex
    CntId
    StrStockWasteId
    StrOriginalDocument
    StrOriginalDocumentType
    DtmDate
    StrWarehouseFromId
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
    AmountOfFields
End Enum
''' <summary>
''' GuidLock is 15 here but 6 in SysTableLockFieldIndex, because the counter fields come before the
''' lock fields. BlnTransaction follows at 16, so AmountOfFields is 17.
''' </summary>
Public Enum SysCounterFieldIndex
    CntId
    IntFiscalYear
    StrCounter
    StrStandardPrefix
    StrFormat
    StrPrefix
    IntStartNo
    IntCurrentNo
    StrSuffix
    StrFormattedCounter
    StrLocationId
    StrEmployeeId
    DtmLockedDateEntered
    StrLockedUserName
    StrLockedTerminalName
    GuidLock
    BlnTransaction
    AmountOfFields
End Enum
Public Enum SysMessageFieldIndex
    CntId
    StrMessageId
    StrMessageEn
    StrMessageAr
    AmountOfFields
End Enum
Public Enum SysOptionFieldIndex
    CntId
    StrKeyId
    StrDescriptionEn
    StrDescriptionAr
    XmlValue
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum SysReportFieldIndex
    CntId
    StrReportId
    StrBaseReportId
    StrReportDefinitionEn
    StrReportDefinitionAr
    StrReportNameEn
    StrReportNameAr
    BlnSystemReport
    BlnDefaultReport
    AmountOfFields
End Enum
Public Enum SysTableLockFieldIndex
    CntId
    StrTableName
    IntTableId
    DtmLockedDateEntered
    StrLockedUserName
    StrLockedTerminalName
    GuidLock
    AmountOfFields
End Enum
Public Enum SystemOptionsFieldIndex
    CntId
    StrOptionDescription
    StrOptionSetting
    DecOptionSetting
    BlnOptionSetting
    DtmOptionSetting
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum TransactionByItemFieldIndex
    TrxType
    ItemNo
    TrxDate
    ItemName
    Qty
    Amount
    ItemNameAr
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum
''' <summary>
''' DtmDate comes directly after CntId, so its value here is 1. AmountOfFields is 14.
''' </summary>
Public Enum TransactionFieldIndex
    CntId
    DtmDate
    DtmPostDate
    StrTransactionId
    StrTransactionType
    StrWarehouseId
    StrProductId
    DecQty
    DecCost
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum TransactionListFieldIndex
    StrEntityTypeName
    StrTrxNo
    DtmDate
    DecTrxAmount
    BlnPosted
    BlnVoid
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum
Public Enum TransactionTypeFieldIndex
    CntId
    StrMenu
    StrTransactionType
    StrDescriptionEn
    StrDescriptionAr
    AmountOfFields
End Enum
Public Enum TransactionUnionFieldIndex
    TrxType
    TrxDate
    TrxNo
    Party
    PartyName
    Qty
    Amount
    PartyNameAr
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum


''' <summary>
''' Unlike the field enums, this enum has no AmountOfFields member, so its size is not stored as a
''' value. Its seventeen names take the values 0 to 16, from AuditTypedView to
''' VendorAllocationTypedView. Seven of them share a stem with field enums declared here, for
''' example PostStatusTypedView and PostStatusFieldIndex.
''' </summary>
Public Enum TypedViewType
    AuditTypedView
    BankAccountRegisterTypedView
    BankReconciliationTypedView
    CashAccountRegisterTypedView
    CostCenterStatementTypedView
    CustomerAllocationTypedView
    CustomerDebtAgingTypedView
    EmployeeAllocationTypedView
    GetAccountCountTypedView
    LookupListTypedView
    PostStatusTypedView
    StockLogTypedView
    TransactionByItemTypedView
    TransactionListTypedView
    TransactionUnionTypedView
    UndepositedPaymentsTypedView
    VendorAllocationTypedView
End Enum

''' <summary>
''' Eighteen fields run from StrEntityType at 0 to StrTransactionTypeAr at 17.
''' </summary>
Public Enum UndepositedPaymentsFieldIndex
    StrEntityType
    DtmTrxDate
    StrTrxNo
    DecTrxAmount
    StrCustomerId
    BlnPosted
    BlnVoid
    BlnAllocated
    BlnDeposited
    StrBankDepositId
    StrCompanyNameEn
    StrCompanyNameAr
    IntPaymentTypeId
    StrChequeNo
    StrPaymentTypeEn
    StrPaymentTypeAr
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum

Public Enum UnitOfMeasurementFieldIndex
    CntId
    IntSort
    StrUnitOfMeasurement
    StrUnitAbbreviation
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum UserFieldIndex
    CntId
    StrLoginUsername
    StrFullName
    StrLoginPassword
    BlnLoginActive
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
''' <summary>
''' DecAmountAllocated comes before BlnAllocated here, at 7 and 8. The vendor document enums use the
''' reverse order; VendorCreditMemoFieldIndex, for example, has BlnAllocated at 15 and
''' DecAmountAllocated at 16.
''' </summary>
Public Enum VendorAllocationFieldIndex
    StrEntityType
    DtmTrxDate
    StrTrxNo
    DecTrxAmount
    StrVendorId
    BlnPosted
    BlnVoid
    DecAmountAllocated
    BlnAllocated
    StrTrxAllocation
    StrTransactionTypeEn
    StrTransactionTypeAr
    AmountOfFields
End Enum
''' <summary>
''' The 23-field layout is the same as VendorDebitMemoFieldIndex, except that position 4 holds
''' StrCreditMemoPurposeId instead of StrDebitMemoPurposeId. Members with the same name therefore
''' have the same value in both enums.
''' </summary>
Public Enum VendorCreditMemoFieldIndex
    CntId
    StrVendorCreditMemoId
    DtmDate
    StrVendorId
    StrCreditMemoPurposeId
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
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
    AmountOfFields
End Enum
Public Enum VendorDebitMemoFieldIndex
    CntId
    StrVendorDebitMemoId
    DtmDate
    StrVendorId
    StrDebitMemoPurposeId
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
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
    AmountOfFields
End Enum
''' <summary>
''' This is the widest enum here: forty fields run from CntId at 0 to StrVer at 39, so
''' AmountOfFields is 40.
''' </summary>
Public Enum VendorFieldIndex
    CntId
    StrVendorId
    StrCompanyNameEn
    StrCompanyNameAr
    StrExpenseAccountId
    StrAccountNoWithVendor
    StrContactName
    StrContactTitle
    StrAddress
    StrCounty
    StrCity
    StrState
    StrZip
    StrCountry
    StrPhone
    StrFax
    StrEmail
    MemWebSite
    StrVendorType
    StrVendorGroup
    StrVendorRegion
    StrAltContact
    StrNotes
    StrDirections
    StrTerms
    DblCreditLimit
    StrShipVia
    StrSpecialize
    StrManager
    StrCurrencyId
    StrAccountId
    DecOpeningBalance
    DtmOpeningBalanceDate
    BlnAllocated
    DecAmountAllocated
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
Public Enum VendorPaymentVoucherFieldIndex
    CntId
    StrVendorPaymentVoucherId
    IntPaymentTypeId
    DtmDate
    StrVendorId
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
    StrChequeId
    StrChequeNo
    DtmChequeDate
    StrBankAccountId
    StrCashAccountId
    StrBankId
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
    AmountOfFields
End Enum
''' <summary>
''' BlnDepositToCashAccount and StrCashAccountId at 3 and 4 push DtmDate to 5, while
''' VendorPaymentVoucherFieldIndex has DtmDate at 3. AmountOfFields is 31 here and 29 there.
''' </summary>
Public Enum VendorReceiptVoucherFieldIndex
    CntId
    StrVendorReceiptVoucherId
    IntPaymentTypeId
    BlnDepositToCashAccount
    StrCashAccountId
    DtmDate
    StrVendorId
    StrCurrencyId
    DecExchangeRate
    DecAmountRate
    DecAmount
    StrBankId
    StrBankAccountId
    StrChequeNo
    DtmChequeDate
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
    AmountOfFields
End Enum
Public Enum WarehouseFieldIndex
    CntId
    StrWarehouseId
    StrDescriptionEn
    StrDescriptionAr
    StrAddress
    StrTelephone
    StrFacsimile
    StrEmail
    BlnShowroom
    BlnMainWarehouse
    StrSalesIncomeAccountId
    StrSalesReturnAccountId
    StrInventoryAssetsAccountId
    StrCostOfSalesAccountId
    StrRemarks
    SintRecVer
    DtmDateEntered
    StrUserName
    StrTerminalName
    StrVer
    AmountOfFields
End Enum
''' <summary>
''' There are twenty-eight fields. BlnVoid is 22, and the trailing members SintRecVer through StrVer
''' take 23 to 27.
''' </summary>
Public Enum WithdrawalFieldIndex
    CntId
    StrWithdrawalId
    IntWithdrawalTypeId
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
    AmountOfFields
End Enum
