-- Schema of the LORLETO.MelvoLor database (an Access .accdb file), in Access SQL: the 122 tables
-- the DAL maps (HelperClasses/PersistenceInfoProviderCore*.vb gives each table's name and its
-- columns' names, types, sizes, nullability and counter (@@IDENTITY) column, and
-- HelperClasses/FieldInfoProviderCore*.vb gives the primary key columns), then the 17 views its
-- typed views read (TypedViewClasses/), each with exactly the columns its mapping names.
--
-- Separators: every statement ends with a semicolon at the end of a line, and there is no other
-- semicolon in the file, so splitting the text at each semicolon gives the statements. A line
-- starting with -- is a comment. To create a database, run the statements one by one, without
-- their semicolons and comment lines, in file order (a view may read an earlier view).
--
-- Types: COUNTER is the Access AutoNumber (the column whose new value @@IDENTITY returns), TEXT(n)
-- OleDbType.VarWChar, MEMO LongVarWChar, INTEGER Integer (Int32), SMALLINT SmallInt (Int16), BYTE
-- UnsignedTinyInt, DOUBLE Double, DATETIME Date, BIT Boolean (Yes/No), LONGBINARY LongVarBinary
-- (OLE object).

-- Tables

CREATE TABLE [Account] (
	[cntId] COUNTER NOT NULL,
	[strAccountId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[intIndent] INTEGER NOT NULL,
	[strParentAccountId] TEXT(25),
	[strAlternativeParentAccountId] TEXT(25),
	[decTotalDebit] DOUBLE NOT NULL,
	[decTotalCredit] DOUBLE NOT NULL,
	[blnMain] BIT NOT NULL,
	[blnActive] BIT NOT NULL,
	[intAccountType] BYTE NOT NULL,
	[intFinalAccount] INTEGER NOT NULL,
	[blnSystemAccount] BIT NOT NULL,
	[strSystemAccountType] TEXT(25) NOT NULL,
	[intSort] DOUBLE,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Account] PRIMARY KEY ([strAccountId])
);

CREATE TABLE [AccountCheque] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strChequeId] TEXT(25) NOT NULL,
	[strBankAccountId] TEXT(25) NOT NULL,
	[strChequeNumber] TEXT(10) NOT NULL,
	[strPaidTo] TEXT(255),
	[strEntityType] TEXT(40),
	[strTransactionId] TEXT(40),
	[decAmount] DOUBLE,
	[blnUsed] BIT NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_AccountCheque] PRIMARY KEY ([strChequeId])
);

CREATE TABLE [Asset] (
	[cntId] COUNTER NOT NULL,
	[strAssetId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(255),
	[strDescriptionAr] TEXT(255),
	[strShortCode] TEXT(40),
	[strLocationId] TEXT(25),
	[strAssetTypeId] TEXT(25),
	[dtmDateAcquired] DATETIME,
	[dtmDateRetired] DATETIME,
	[strManufacturerId] TEXT(40),
	[strSerialNumber] TEXT(75),
	[strModelNumber] TEXT(50),
	[strVendorId] TEXT(40),
	[decAcquisitionCost] DOUBLE NOT NULL,
	[decResidualValue] DOUBLE NOT NULL,
	[decCurrentCost] DOUBLE NOT NULL,
	[dtmLastDepreciatedDate] DATETIME,
	[intAssetStatusId] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[strRemarks] TEXT(255),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Asset] PRIMARY KEY ([strAssetId])
);

CREATE TABLE [AssetDepreciation] (
	[cntId] COUNTER NOT NULL,
	[strAssetDepreciationId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strAssetId] TEXT(25) NOT NULL,
	[dtmDepreciateUntil] DATETIME NOT NULL,
	[decDepreciationValue] DOUBLE NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_AssetDepreciation] PRIMARY KEY ([strAssetDepreciationId])
);

CREATE TABLE [AssetPurchase] (
	[cntId] COUNTER NOT NULL,
	[strAssetPurchaseId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decExchangeFactor] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strVendorAssetPurchaseNumber] TEXT(40),
	[decOtherExpenses] DOUBLE NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_AssetPurchase] PRIMARY KEY ([strAssetPurchaseId])
);

CREATE TABLE [AssetPurchaseDetail] (
	[cntId] COUNTER NOT NULL,
	[strAssetPurchaseId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strSerial] TEXT(5),
	[strAssetId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decForeignCurrencyCost] DOUBLE NOT NULL,
	[decCost] DOUBLE NOT NULL,
	CONSTRAINT [PK_AssetPurchaseDetail] PRIMARY KEY ([strAssetPurchaseId], [intLineNo])
);

CREATE TABLE [AssetStatus] (
	[intAssetStatusId] INTEGER NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	CONSTRAINT [PK_AssetStatus] PRIMARY KEY ([intAssetStatusId])
);

CREATE TABLE [AssetType] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strAssetTypeId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[intDepreciationPeriod] INTEGER NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_AssetType] PRIMARY KEY ([strAssetTypeId])
);

CREATE TABLE [AssetWaste] (
	[cntId] INTEGER NOT NULL,
	[strAssetWasteId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[dtmDate] DATETIME NOT NULL,
	[strWarehouseFromId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_AssetWaste] PRIMARY KEY ([strAssetWasteId])
);

CREATE TABLE [AssetWasteDetail] (
	[cntId] INTEGER NOT NULL,
	[strAssetWasteId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strAssetId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	CONSTRAINT [PK_AssetWasteDetail] PRIMARY KEY ([strAssetWasteId], [intLineNo])
);

CREATE TABLE [Attachment] (
	[cntId] COUNTER NOT NULL,
	[strEntityType] TEXT(40) NOT NULL,
	[strTransactionId] TEXT(40) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[binFile] LONGBINARY,
	CONSTRAINT [PK_Attachment] PRIMARY KEY ([cntId])
);

CREATE TABLE [AuditDetail] (
	[AutoID] COUNTER NOT NULL,
	[SerialNo] TEXT(10),
	[TrxID] INTEGER,
	[FieldName] TEXT(50),
	[OldValue] MEMO,
	[NewValue] MEMO,
	[ReferenceID] INTEGER,
	[TableName] MEMO,
	[TrxType] INTEGER NOT NULL,
	[SourceTable] MEMO,
	CONSTRAINT [PK_AuditDetail] PRIMARY KEY ([AutoID])
);

CREATE TABLE [AuditMaster] (
	[TrxID] COUNTER NOT NULL,
	[ScreenNameE] MEMO,
	[ScreenNameA] MEMO,
	[ScreenID] TEXT(255),
	[TrxType] INTEGER NOT NULL,
	[TrxDate] DATETIME NOT NULL,
	[UserID] TEXT(100) NOT NULL,
	[MachineID] MEMO NOT NULL,
	[SourceTrxID] TEXT(50),
	CONSTRAINT [PK_AuditMaster] PRIMARY KEY ([TrxID])
);

CREATE TABLE [AuditType] (
	[ID] INTEGER NOT NULL,
	[EDescription] TEXT(50),
	[ADescription] TEXT(50),
	CONSTRAINT [PK_AuditType] PRIMARY KEY ([ID])
);

CREATE TABLE [Bank] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strBankId] TEXT(40) NOT NULL,
	[strBankNameEn] TEXT(150) NOT NULL,
	[strBankNameAr] TEXT(150),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Bank] PRIMARY KEY ([strBankId])
);

CREATE TABLE [BankAccount] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strBankAccountId] TEXT(25) NOT NULL,
	[strBankId] TEXT(40) NOT NULL,
	[strBankBranch] TEXT(150),
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[strAccountNumber] TEXT(25),
	[decOpeningBalance] DOUBLE,
	[dtmOpeningBalanceDate] DATETIME,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_BankAccount] PRIMARY KEY ([strBankAccountId])
);

CREATE TABLE [BankDeposit] (
	[cntId] COUNTER NOT NULL,
	[strBankDepositId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strBankAccountId] TEXT(25) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_BankDeposit] PRIMARY KEY ([strBankDepositId])
);

CREATE TABLE [BankDepositCash] (
	[cntId] COUNTER NOT NULL,
	[strBankDepositCashId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strCashAccountId] TEXT(25) NOT NULL,
	[strBankAccountId] TEXT(25) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_BankDepositCash] PRIMARY KEY ([strBankDepositCashId])
);

CREATE TABLE [BankDepositDetail] (
	[guid] TEXT(255) NOT NULL,
	[strBankDepositId] TEXT(40) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strEntityType] TEXT(40) NOT NULL,
	[strTransactionId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[strChequeNo] TEXT(50),
	[decAmount] DOUBLE NOT NULL,
	[strDetailEn] TEXT(255),
	[strDetailAr] TEXT(255),
	CONSTRAINT [PK_BankDepositDetail] PRIMARY KEY ([guid])
);

CREATE TABLE [BenefitType] (
	[intBenefitTypeId] INTEGER NOT NULL,
	[strBenefitTypeEn] TEXT(40),
	[strBenefittTypeAr] TEXT(40),
	CONSTRAINT [PK_BenefitType] PRIMARY KEY ([intBenefitTypeId])
);

CREATE TABLE [CashAccount] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strCashAccountId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[decOpeningBalance] DOUBLE,
	[dtmOpeningBalanceDate] DATETIME,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CashAccount] PRIMARY KEY ([strCashAccountId])
);

CREATE TABLE [Category] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strCategory] TEXT(150) NOT NULL,
	[strCategoryAbbreviation] TEXT(2) NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Category] PRIMARY KEY ([strCategory])
);

CREATE TABLE [CompanyPreference] (
	[cntId] COUNTER NOT NULL,
	[strCompanyNameEn] TEXT(150) NOT NULL,
	[strCompanyNameAr] TEXT(150),
	[strAddress] MEMO,
	[strAccountSegmentOneFormat] TEXT(10) NOT NULL,
	[strAccountSegmentTwoFormat] TEXT(10) NOT NULL,
	[strAccountSegmentThreeFormat] TEXT(10) NOT NULL,
	[strAccountSegmentFourFormat] TEXT(10) NOT NULL,
	[strAccountSegmentFiveFormat] TEXT(10) NOT NULL,
	[strAccountSegmentSixFormat] TEXT(10) NOT NULL,
	[strTransactionPrefix] TEXT(30),
	[strTransactionNumberFormat] TEXT(30),
	[strTransactionSuffix] TEXT(30),
	[strDefaultCurrencyId] TEXT(3),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CompanyPreference] PRIMARY KEY ([cntId])
);

CREATE TABLE [CostCenter] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strCostCenterId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[intIndent] INTEGER NOT NULL,
	[strParentCostCenterId] TEXT(25),
	[blnMain] BIT NOT NULL,
	[blnActive] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CostCenter] PRIMARY KEY ([strCostCenterId])
);

CREATE TABLE [CostCenterAllocation] (
	[cntId] COUNTER NOT NULL,
	[strEntityType] TEXT(40) NOT NULL,
	[strTransactionId] TEXT(40) NOT NULL,
	[intTransactionLineNo] INTEGER,
	[strCostCenterId] TEXT(25) NOT NULL,
	[strAccountId] TEXT(25),
	[decAmount] DOUBLE NOT NULL,
	[intAmountType] BYTE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[blnPosted] BIT NOT NULL,
	CONSTRAINT [PK_CostCenterAllocation] PRIMARY KEY ([cntId])
);

CREATE TABLE [CreditMemoPurpose] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strCreditMemoPurposeId] TEXT(25) NOT NULL,
	[strCreditMemoFor] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CreditMemoPurpose] PRIMARY KEY ([strCreditMemoPurposeId])
);

CREATE TABLE [Currency] (
	[cntId] COUNTER NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[strDescriptionEn] TEXT(20) NOT NULL,
	[strDescriptionAr] TEXT(20),
	[dblExchangeRate] DOUBLE NOT NULL,
	[dblBuy] DOUBLE NOT NULL,
	[dblSell] DOUBLE NOT NULL,
	[dtmDate] DATETIME,
	[strSymbol] TEXT(5),
	[intDecimalDigits] INTEGER NOT NULL,
	[strMemo] TEXT(50),
	[blnLocalCurrency] BIT NOT NULL,
	[intSort] INTEGER NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Currency] PRIMARY KEY ([strCurrencyId])
);

CREATE TABLE [Customer] (
	[cntId] COUNTER NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strCompanyNameEn] TEXT(255) NOT NULL,
	[strCompanyNameAr] TEXT(255),
	[strContactName] TEXT(255),
	[strAddress] TEXT(255),
	[strPOBox] TEXT(25),
	[strPostalCode] TEXT(25),
	[strCountry] TEXT(150),
	[strJobTitle] TEXT(150),
	[strDepartment] TEXT(150),
	[strTelephone] TEXT(25),
	[strFacsimile] TEXT(25),
	[strMobile] TEXT(25),
	[strPager] TEXT(25),
	[strEmail] TEXT(50),
	[strWebPage] TEXT(100),
	[strRemarks] TEXT(255),
	[intPriceLevel] INTEGER NOT NULL,
	[blnCreditCustomer] BIT NOT NULL,
	[blnBlackList] BIT NOT NULL,
	[blnActive] BIT NOT NULL,
	[strAccountId] TEXT(25),
	[strWarehouseId] TEXT(40),
	[decOpeningBalance] DOUBLE,
	[dtmOpeningBalanceDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Customer] PRIMARY KEY ([strCustomerId])
);

CREATE TABLE [CustomerAssetSale] (
	[cntId] COUNTER NOT NULL,
	[strCustomerAssetSaleId] TEXT(40) NOT NULL,
	[blnPaidFullInCash] BIT NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strLPONo] TEXT(20),
	[strCustomerId] TEXT(40) NOT NULL,
	[strDeliverTo] TEXT(150),
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnPickingListComplete] BIT NOT NULL,
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[strSalesEmployeeId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerAssetSale] PRIMARY KEY ([strCustomerAssetSaleId])
);

CREATE TABLE [CustomerAssetSaleDetail] (
	[cntId] COUNTER NOT NULL,
	[strCustomerAssetSaleId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strAssetId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_CustomerAssetSaleDetail] PRIMARY KEY ([strCustomerAssetSaleId], [intLineNo])
);

CREATE TABLE [CustomerCreditMemo] (
	[cntId] COUNTER NOT NULL,
	[strCustomerCreditMemoId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strCreditMemoPurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerCreditMemo] PRIMARY KEY ([strCustomerCreditMemoId])
);

CREATE TABLE [CustomerDebitMemo] (
	[cntId] COUNTER NOT NULL,
	[strCustomerDebitMemoId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strDebitMemoPurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerDebitMemo] PRIMARY KEY ([strCustomerDebitMemoId])
);

CREATE TABLE [CustomerDeliveryNote] (
	[cntId] COUNTER NOT NULL,
	[strCustomerDeliveryNoteId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strReference] TEXT(100),
	[strCustomerId] TEXT(40) NOT NULL,
	[strDeliverTo] TEXT(150),
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnVoid] BIT NOT NULL,
	[blnProcessed] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerDeliveryNote] PRIMARY KEY ([strCustomerDeliveryNoteId])
);

CREATE TABLE [CustomerDeliveryNoteDetail] (
	[cntId] COUNTER NOT NULL,
	[strCustomerDeliveryNoteId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_CustomerDeliveryNoteDetail] PRIMARY KEY ([strCustomerDeliveryNoteId], [intLineNo])
);

CREATE TABLE [CustomerPaymentVoucher] (
	[cntId] COUNTER NOT NULL,
	[strCustomerPaymentVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerPaymentVoucher] PRIMARY KEY ([strCustomerPaymentVoucherId])
);

CREATE TABLE [CustomerQuotation] (
	[cntId] COUNTER NOT NULL,
	[strCustomerQuotationId] TEXT(40) NOT NULL,
	[blnCreditInvoice] BIT NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strDelivery] TEXT(100),
	[strReference] TEXT(100),
	[strCustomerId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strWarehouseId] TEXT(40) NOT NULL,
	[blnPrinted] BIT NOT NULL,
	[strRemarks] TEXT(255),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strSalesEmployeeId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerQuotation] PRIMARY KEY ([strCustomerQuotationId])
);

CREATE TABLE [CustomerQuotationDetail] (
	[cntId] COUNTER NOT NULL,
	[strCustomerQuotationId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_CustomerQuotationDetail] PRIMARY KEY ([strCustomerQuotationId], [intLineNo])
);

CREATE TABLE [CustomerReceiptVoucher] (
	[cntId] COUNTER NOT NULL,
	[strCustomerReceiptVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankId] TEXT(40),
	[strBankAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerReceiptVoucher] PRIMARY KEY ([strCustomerReceiptVoucherId])
);

CREATE TABLE [CustomerReturn] (
	[cntId] COUNTER NOT NULL,
	[strCustomerReturnId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[blnCredit] BIT NOT NULL,
	[blnPrinted] BIT NOT NULL,
	[strRemarks] TEXT(255),
	[strWarehouseId] TEXT(40) NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerReturn] PRIMARY KEY ([strCustomerReturnId])
);

CREATE TABLE [CustomerReturnDetail] (
	[cntId] COUNTER NOT NULL,
	[strCustomerReturnId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_CustomerReturnDetail] PRIMARY KEY ([strCustomerReturnId], [intLineNo])
);

CREATE TABLE [CustomerSale] (
	[cntId] COUNTER NOT NULL,
	[strCustomerSaleId] TEXT(40) NOT NULL,
	[blnPaidFullInCash] BIT NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strLPONo] TEXT(20),
	[strCustomerId] TEXT(40) NOT NULL,
	[strDeliverTo] TEXT(150),
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnPickingListComplete] BIT NOT NULL,
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[strSalesEmployeeId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerSale] PRIMARY KEY ([strCustomerSaleId])
);

CREATE TABLE [CustomerSaleDetail] (
	[cntId] COUNTER NOT NULL,
	[strCustomerSaleId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_CustomerSaleDetail] PRIMARY KEY ([strCustomerSaleId], [intLineNo])
);

CREATE TABLE [CustomerServiceSale] (
	[cntId] COUNTER NOT NULL,
	[strCustomerServiceSaleId] TEXT(40) NOT NULL,
	[blnPaidFullInCash] BIT NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strLPONo] TEXT(20),
	[strCustomerId] TEXT(40) NOT NULL,
	[strDeliverTo] TEXT(150),
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strRemarks] TEXT(255),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[decTransactionAmount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[strSalesEmployeeId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_CustomerServiceSale] PRIMARY KEY ([strCustomerServiceSaleId])
);

CREATE TABLE [DebitMemoPurpose] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strDebitMemoPurposeId] TEXT(25) NOT NULL,
	[strDebitMemoFor] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100) NOT NULL,
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_DebitMemoPurpose] PRIMARY KEY ([strDebitMemoPurposeId])
);

CREATE TABLE [DefaultAccount] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strMenu] TEXT(50),
	[strDictionaryValue] TEXT(50) NOT NULL,
	[strDescriptionEn] TEXT(150),
	[strDescriptionAr] TEXT(150),
	[strAccountId] TEXT(25),
	[blnSystemAccount] BIT NOT NULL,
	[blnHeaderAccount] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_DefaultAccount] PRIMARY KEY ([strDictionaryValue])
);

CREATE TABLE [Employee] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[strFullNameEn] TEXT(200) NOT NULL,
	[strFullNameAr] TEXT(200),
	[strLoginUsername] TEXT(50),
	[strEmployeeJobTitleId] TEXT(25),
	[strEmployeeDepartmentId] TEXT(25),
	[strEmployeeNationalityId] TEXT(25),
	[strTelephone] TEXT(25),
	[strMobile] TEXT(25),
	[strEmail] TEXT(50),
	[strPassportNo] TEXT(15),
	[dtmPassportExpiry] DATETIME,
	[strResidencyNo] TEXT(12),
	[dtmResidencyExpiry] DATETIME,
	[strSalaryAccountId] TEXT(25),
	[strLoanAccountId] TEXT(25),
	[strSocialSecurityAccountId] TEXT(25),
	[strLeaveAllowanceAccountId] TEXT(25),
	[strIndemnityAllowanceAccountId] TEXT(25),
	[decSalary] DOUBLE NOT NULL,
	[blnActive] BIT NOT NULL,
	[decOpeningBalance] DOUBLE,
	[dtmOpeningBalanceDate] TEXT(10),
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Employee] PRIMARY KEY ([strEmployeeId])
);

CREATE TABLE [EmployeeAddition] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeAdditionId] TEXT(40) NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[intMonth] INTEGER NOT NULL,
	[intYear] INTEGER NOT NULL,
	[strEmployeeAdditionTypeId] TEXT(25) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeAddition] PRIMARY KEY ([cntId])
);

CREATE TABLE [EmployeeAdditionType] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strEmployeeAdditionTypeId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeAdditionType] PRIMARY KEY ([strEmployeeAdditionTypeId])
);

CREATE TABLE [EmployeeBenefitsCalculation] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeBenefitsCalculationId] TEXT(40) NOT NULL,
	[intBenefitTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeBenefitsCalculation] PRIMARY KEY ([strEmployeeBenefitsCalculationId])
);

CREATE TABLE [EmployeeDeduction] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeDeductionId] TEXT(40) NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[intMonth] INTEGER NOT NULL,
	[intYear] INTEGER NOT NULL,
	[strEmployeeDeductionTypeId] TEXT(25) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeDeduction] PRIMARY KEY ([cntId])
);

CREATE TABLE [EmployeeDeductionType] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strEmployeeDeductionTypeId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeDeductionType] PRIMARY KEY ([strEmployeeDeductionTypeId])
);

CREATE TABLE [EmployeeDepartment] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strEmployeeDepartmentId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(150) NOT NULL,
	[strDescriptionAr] TEXT(150),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeDepartment] PRIMARY KEY ([strEmployeeDepartmentId])
);

CREATE TABLE [EmployeeJobTitle] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strEmployeeJobTitleId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(150) NOT NULL,
	[strDescriptionAr] TEXT(150),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeJobTitle] PRIMARY KEY ([strEmployeeJobTitleId])
);

CREATE TABLE [EmployeeNationality] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strEmployeeNationalityId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(150) NOT NULL,
	[strDescriptionAr] TEXT(150),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeNationality] PRIMARY KEY ([strEmployeeNationalityId])
);

CREATE TABLE [EmployeePaymentVoucher] (
	[cntId] COUNTER NOT NULL,
	[strEmployeePaymentVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[strEmployeePurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeePaymentVoucher] PRIMARY KEY ([strEmployeePaymentVoucherId])
);

CREATE TABLE [EmployeePurpose] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strEmployeePurposeId] TEXT(25) NOT NULL,
	[strPurposeFor] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100) NOT NULL,
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeePurpose] PRIMARY KEY ([strEmployeePurposeId])
);

CREATE TABLE [EmployeeReceiptVoucher] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeReceiptVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[strEmployeePurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankId] TEXT(40),
	[strBankAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeReceiptVoucher] PRIMARY KEY ([strEmployeeReceiptVoucherId])
);

CREATE TABLE [EmployeeSalary] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeSalaryId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[intMonth] INTEGER NOT NULL,
	[intYear] INTEGER NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_EmployeeSalary] PRIMARY KEY ([strEmployeeSalaryId])
);

CREATE TABLE [EmployeeSalaryDetail] (
	[cntId] COUNTER NOT NULL,
	[strEmployeeSalaryId] TEXT(40) NOT NULL,
	[strEmployeeId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decSalary] DOUBLE NOT NULL,
	[decAdditions] DOUBLE NOT NULL,
	[decDeductions] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnReceived] BIT NOT NULL,
	CONSTRAINT [PK_EmployeeSalaryDetail] PRIMARY KEY ([strEmployeeSalaryId], [strEmployeeId])
);

CREATE TABLE [FinalAccount] (
	[intFinalAccountId] INTEGER NOT NULL,
	[strFinalAccountEn] TEXT(40),
	[strFinalAccountAr] TEXT(40),
	CONSTRAINT [PK_FinalAccount] PRIMARY KEY ([intFinalAccountId])
);

CREATE TABLE [FiscalPeriod] (
	[intFiscalYear] INTEGER NOT NULL,
	[intFiscalPeriod] INTEGER NOT NULL,
	[dtmStartDate] DATETIME NOT NULL,
	[dtmEndDate] DATETIME NOT NULL,
	[blnOpen] BIT NOT NULL,
	CONSTRAINT [PK_FiscalPeriod] PRIMARY KEY ([intFiscalYear], [intFiscalPeriod])
);

CREATE TABLE [FiscalYear] (
	[intFiscalYear] INTEGER NOT NULL,
	[dtmStartDate] DATETIME,
	[dtmEndDate] DATETIME,
	[dtmOpenDate] DATETIME,
	[dtmCloseDate] DATETIME,
	CONSTRAINT [PK_FiscalYear] PRIMARY KEY ([intFiscalYear])
);

CREATE TABLE [FiscalYearClose] (
	[cntId] INTEGER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strReference] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_FiscalYearClose] PRIMARY KEY ([intFiscalYear])
);

CREATE TABLE [GeneralLedger] (
	[cntId] COUNTER NOT NULL,
	[strGeneralLedgerId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[dtmPostDate] DATETIME NOT NULL,
	[strTransactionId] TEXT(40) NOT NULL,
	[strTransactionType] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strAccountId] TEXT(25) NOT NULL,
	[decDebitRate] DOUBLE NOT NULL,
	[decCreditRate] DOUBLE NOT NULL,
	[decDebit] DOUBLE NOT NULL,
	[decCredit] DOUBLE NOT NULL,
	[strReference] MEMO NOT NULL,
	[strDescriptionEn] MEMO NOT NULL,
	[strDescriptionAr] MEMO,
	[blnUnposted] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_GeneralLedger] PRIMARY KEY ([cntId])
);

CREATE TABLE [InventoryItem] (
	[cntId] COUNTER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(255),
	[strDescriptionAr] TEXT(255),
	[strShortCode] TEXT(40),
	[strManufacturerId] TEXT(40),
	[strProductCategory] TEXT(150),
	[strUnitOfMeasurement] TEXT(150),
	[decLastCostPrice] DOUBLE NOT NULL,
	[decAverageCostPrice] DOUBLE NOT NULL,
	[decPriceLevel1] DOUBLE NOT NULL,
	[decPriceLevel2] DOUBLE NOT NULL,
	[decMaximumDiscount] DOUBLE NOT NULL,
	[decQuantityOnHand] DOUBLE NOT NULL,
	[decReorderQuantity] DOUBLE NOT NULL,
	[decQuantityOnOrder] DOUBLE NOT NULL,
	[blnActive] BIT NOT NULL,
	[blnNonStockItem] BIT NOT NULL,
	[blnTrackSerials] BIT NOT NULL,
	[blnTrackLOT] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_InventoryItem] PRIMARY KEY ([strProductId])
);

CREATE TABLE [InventoryStock] (
	[cntId] COUNTER NOT NULL,
	[strWarehouseId] TEXT(40) NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[decQty] DOUBLE NOT NULL,
	CONSTRAINT [PK_InventoryStock] PRIMARY KEY ([strWarehouseId], [strProductId])
);

CREATE TABLE [Journal] (
	[cntId] COUNTER NOT NULL,
	[strJournalId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strReference] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Journal] PRIMARY KEY ([strJournalId])
);

CREATE TABLE [JournalDetail] (
	[cntId] COUNTER NOT NULL,
	[strJournalId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[strAccountId] TEXT(25) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[decDebit] DOUBLE NOT NULL,
	[decCredit] DOUBLE NOT NULL,
	[decDebitRate] DOUBLE NOT NULL,
	[decCreditRate] DOUBLE NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	CONSTRAINT [PK_JournalDetail] PRIMARY KEY ([strJournalId], [intLineNo])
);

CREATE TABLE [Location] (
	[cntId] COUNTER NOT NULL,
	[strLocationId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[intIndent] INTEGER NOT NULL,
	[strParentLocationId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Location] PRIMARY KEY ([strLocationId])
);

CREATE TABLE [Log] (
	[cntId] COUNTER NOT NULL,
	[strDescriptionEn] TEXT(255),
	[strDescriptionAr] TEXT(255),
	[strActionType] TEXT(75),
	[strEntityType] TEXT(75),
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Log] PRIMARY KEY ([cntId])
);

CREATE TABLE [Manufacturer] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strManufacturerId] TEXT(40) NOT NULL,
	[strManufacturerName] TEXT(150) NOT NULL,
	[strManufacturerAbbreviation] TEXT(3) NOT NULL,
	[strContactName] TEXT(35),
	[strAddress] TEXT(100),
	[strCounty] TEXT(25),
	[strCity] TEXT(25),
	[strState] TEXT(5),
	[strZip] TEXT(12),
	[strCountry] TEXT(25),
	[strPhone1] TEXT(25),
	[strPhone2] TEXT(25),
	[strNotes] TEXT(255),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Manufacturer] PRIMARY KEY ([strManufacturerId])
);

CREATE TABLE [MiscellaneousExpense] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strMiscellaneousExpenseId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_MiscellaneousExpense] PRIMARY KEY ([strMiscellaneousExpenseId])
);

CREATE TABLE [MiscellaneousIncome] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strMiscellaneousIncomeId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_MiscellaneousIncome] PRIMARY KEY ([strMiscellaneousIncomeId])
);

CREATE TABLE [MiscellaneousPayment] (
	[cntId] COUNTER NOT NULL,
	[strMiscellaneousPaymentId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strPayeeId] TEXT(25),
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_MiscellaneousPayment] PRIMARY KEY ([strMiscellaneousPaymentId])
);

CREATE TABLE [MiscellaneousPaymentDetail] (
	[cntId] COUNTER NOT NULL,
	[strMiscellaneousPaymentId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[strMiscellaneousExpenseId] TEXT(25) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	CONSTRAINT [PK_MiscellaneousPaymentDetail] PRIMARY KEY ([strMiscellaneousPaymentId], [intLineNo])
);

CREATE TABLE [MiscellaneousRevenue] (
	[cntId] COUNTER NOT NULL,
	[strMiscellaneousRevenueId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankId] TEXT(40),
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_MiscellaneousRevenue] PRIMARY KEY ([strMiscellaneousRevenueId])
);

CREATE TABLE [MiscellaneousRevenueDetail] (
	[cntId] COUNTER NOT NULL,
	[strMiscellaneousRevenueId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[strMiscellaneousIncomeId] TEXT(25) NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	CONSTRAINT [PK_MiscellaneousRevenueDetail] PRIMARY KEY ([strMiscellaneousRevenueId], [intLineNo])
);

CREATE TABLE [Payee] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strPayeeId] TEXT(25) NOT NULL,
	[strPayeeEn] TEXT(150) NOT NULL,
	[strPayeeAr] TEXT(150),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Payee] PRIMARY KEY ([strPayeeId])
);

CREATE TABLE [PaymentType] (
	[intPaymentTypeId] INTEGER NOT NULL,
	[strPaymentTypeEn] TEXT(40),
	[strPaymentTypeAr] TEXT(40),
	CONSTRAINT [PK_PaymentType] PRIMARY KEY ([intPaymentTypeId])
);

CREATE TABLE [PaymentVoucher] (
	[cntId] COUNTER NOT NULL,
	[strPaymentVoucherId] TEXT(40) NOT NULL,
	[intPaymentType] INTEGER NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankId] TEXT(40),
	[strAccountId] TEXT(25) NOT NULL,
	[strRemarks] TEXT(255),
	[strManualVoucherNumber] TEXT(15),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_PaymentVoucher] PRIMARY KEY ([strPaymentVoucherId])
);

CREATE TABLE [PaymentVoucherDetail] (
	[cntId] COUNTER NOT NULL,
	[strPaymentVoucherId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strAccountId] TEXT(25) NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	CONSTRAINT [PK_PaymentVoucherDetail] PRIMARY KEY ([strPaymentVoucherId], [intLineNo])
);

CREATE TABLE [POS] (
	[cntId] COUNTER NOT NULL,
	[strPOSId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCustomerId] TEXT(40) NOT NULL,
	[strWarehouseId] TEXT(40) NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_POS] PRIMARY KEY ([strPOSId])
);

CREATE TABLE [POSDetail] (
	[cntId] COUNTER NOT NULL,
	[strPOSId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decSalesPrice] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	[decDiscount] DOUBLE NOT NULL,
	CONSTRAINT [PK_POSDetail] PRIMARY KEY ([strPOSId], [intLineNo])
);

CREATE TABLE [POSPaymentDetail] (
	[cntId] COUNTER NOT NULL,
	[strPOSId] TEXT(40) NOT NULL,
	[intPaymentMethodId] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strCardNumber] TEXT(20),
	[strAuthorizationCode] TEXT(20),
	CONSTRAINT [PK_POSPaymentDetail] PRIMARY KEY ([strPOSId], [intPaymentMethodId])
);

CREATE TABLE [Purchase] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decExchangeFactor] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strVendorPurchaseNumber] TEXT(40),
	[decOtherExpenses] DOUBLE NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Purchase] PRIMARY KEY ([strPurchaseId])
);

CREATE TABLE [PurchaseCost] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseCostId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[strPurchaseCostTypeId] TEXT(25) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strPurchaseId] TEXT(40) NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[decTransactionAmount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_PurchaseCost] PRIMARY KEY ([strPurchaseCostId])
);

CREATE TABLE [PurchaseCostType] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER NOT NULL,
	[strPurchaseCostTypeId] TEXT(25) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	[strAccountId] TEXT(25),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_PurchaseCostType] PRIMARY KEY ([strPurchaseCostTypeId])
);

CREATE TABLE [PurchaseDetail] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strSerial] TEXT(5),
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decForeignCurrencyCost] DOUBLE NOT NULL,
	[decCost] DOUBLE NOT NULL,
	CONSTRAINT [PK_PurchaseDetail] PRIMARY KEY ([strPurchaseId], [intLineNo])
);

CREATE TABLE [PurchaseOrder] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseOrderId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strVendorPurchaseNumber] TEXT(40),
	[decOtherExpenses] DOUBLE NOT NULL,
	[decTransactionDiscount] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_PurchaseOrder] PRIMARY KEY ([strPurchaseOrderId])
);

CREATE TABLE [PurchaseOrderDetail] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseOrderId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strSerial] TEXT(5),
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decForeignCurrencyCost] DOUBLE NOT NULL,
	[decCost] DOUBLE NOT NULL,
	CONSTRAINT [PK_PurchaseOrderDetail] PRIMARY KEY ([strPurchaseOrderId], [intLineNo])
);

CREATE TABLE [PurchaseReturn] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseReturnId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strWarehouseId] TEXT(40) NOT NULL,
	[strVendorPurchaseNumber] TEXT(40),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_PurchaseReturn] PRIMARY KEY ([strPurchaseReturnId])
);

CREATE TABLE [PurchaseReturnDetail] (
	[cntId] COUNTER NOT NULL,
	[strPurchaseReturnId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strSerial] TEXT(5),
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decForeignCurrencyCost] DOUBLE NOT NULL,
	[decCost] DOUBLE NOT NULL,
	CONSTRAINT [PK_PurchaseReturnDetail] PRIMARY KEY ([strPurchaseReturnId], [intLineNo])
);

CREATE TABLE [ReceiptVoucher] (
	[cntId] COUNTER NOT NULL,
	[strReceiptVoucherId] TEXT(40) NOT NULL,
	[intReceiptType] INTEGER NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankId] TEXT(40),
	[strAccountId] TEXT(25) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_ReceiptVoucher] PRIMARY KEY ([strReceiptVoucherId])
);

CREATE TABLE [ReceiptVoucherDetail] (
	[cntId] COUNTER NOT NULL,
	[strReceiptVoucherId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strAccountId] TEXT(25) NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strDetail] TEXT(255) NOT NULL,
	CONSTRAINT [PK_ReceiptVoucherDetail] PRIMARY KEY ([strReceiptVoucherId], [intLineNo])
);

CREATE TABLE [Register] (
	[Name] TEXT(50) NOT NULL,
	[Company] TEXT(50),
	CONSTRAINT [PK_Register] PRIMARY KEY ([Name])
);

CREATE TABLE [RequestForProposal] (
	[cntId] COUNTER NOT NULL,
	[strRFPId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnApproved] BIT NOT NULL,
	[dtmApprovalDate] DATETIME,
	[strApprovedBy] TEXT(50),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_RequestForProposal] PRIMARY KEY ([strRFPId])
);

CREATE TABLE [RequestForProposalDetail] (
	[cntId] COUNTER NOT NULL,
	[strRFPId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strSerial] TEXT(5),
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	CONSTRAINT [PK_RequestForProposalDetail] PRIMARY KEY ([strRFPId], [intLineNo])
);

CREATE TABLE [Screen] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strMenu] TEXT(50),
	[strScreenId] TEXT(40) NOT NULL,
	[strNameEn] TEXT(250),
	[strNameAr] TEXT(250),
	[blnSecurityPermission] BIT NOT NULL,
	CONSTRAINT [PK_Screen] PRIMARY KEY ([strScreenId])
);

CREATE TABLE [ServicePurchase] (
	[cntId] COUNTER NOT NULL,
	[strServicePurchaseId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExpenses] DOUBLE NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[strVendorPurchaseNumber] TEXT(40),
	[decTransactionDiscount] DOUBLE NOT NULL,
	[decTransactionAmount] DOUBLE NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[dtmExpectedPaymentDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_ServicePurchase] PRIMARY KEY ([strServicePurchaseId])
);

CREATE TABLE [StockAdjustment] (
	[cntId] COUNTER NOT NULL,
	[strStockAdjustmentId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strWarehouseId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_StockAdjustment] PRIMARY KEY ([strStockAdjustmentId])
);

CREATE TABLE [StockAdjustmentDetail] (
	[cntId] COUNTER NOT NULL,
	[strStockAdjustmentId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decBookQty] DOUBLE NOT NULL,
	[decActualQty] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	CONSTRAINT [PK_StockAdjustmentDetail] PRIMARY KEY ([strStockAdjustmentId], [intLineNo])
);

CREATE TABLE [StockTransfer] (
	[cntId] COUNTER NOT NULL,
	[strStockTransferId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[dtmDate] DATETIME NOT NULL,
	[strWarehouseFromId] TEXT(40) NOT NULL,
	[strWarehouseToId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[intMaxLineNoDetail] INTEGER NOT NULL,
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_StockTransfer] PRIMARY KEY ([strStockTransferId])
);

CREATE TABLE [StockTransferDetail] (
	[cntId] COUNTER NOT NULL,
	[strStockTransferId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	CONSTRAINT [PK_StockTransferDetail] PRIMARY KEY ([strStockTransferId], [intLineNo])
);

CREATE TABLE [StockWaste] (
	[cntId] INTEGER NOT NULL,
	[strStockWasteId] TEXT(40) NOT NULL,
	[strOriginalDocument] TEXT(40),
	[strOriginalDocumentType] TEXT(150),
	[dtmDate] DATETIME NOT NULL,
	[strWarehouseFromId] TEXT(40) NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_StockWaste] PRIMARY KEY ([strStockWasteId])
);

CREATE TABLE [StockWasteDetail] (
	[cntId] INTEGER NOT NULL,
	[strStockWasteId] TEXT(40) NOT NULL,
	[intLineNo] INTEGER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[decQty] DOUBLE NOT NULL,
	[decCostPrice] DOUBLE NOT NULL,
	CONSTRAINT [PK_StockWasteDetail] PRIMARY KEY ([strStockWasteId], [intLineNo])
);

CREATE TABLE [sysCounter] (
	[cntId] COUNTER NOT NULL,
	[intFiscalYear] INTEGER,
	[strCounter] TEXT(50) NOT NULL,
	[strStandardPrefix] TEXT(5),
	[strFormat] TEXT(30),
	[strPrefix] TEXT(5),
	[intStartNo] INTEGER NOT NULL,
	[intCurrentNo] INTEGER NOT NULL,
	[strSuffix] TEXT(5),
	[strFormattedCounter] TEXT(40),
	[strLocationId] TEXT(40),
	[strEmployeeId] TEXT(40),
	[dtmLockedDateEntered] DATETIME,
	[strLockedUserName] TEXT(50),
	[strLockedTerminalName] TEXT(50),
	[guidLock] TEXT(255),
	[blnTransaction] BIT NOT NULL,
	CONSTRAINT [PK_sysCounter] PRIMARY KEY ([strCounter])
);

CREATE TABLE [sysMessage] (
	[cntId] COUNTER NOT NULL,
	[strMessageId] TEXT(40) NOT NULL,
	[strMessageEn] TEXT(250),
	[strMessageAr] TEXT(250),
	CONSTRAINT [PK_sysMessage] PRIMARY KEY ([strMessageId])
);

CREATE TABLE [sysOption] (
	[cntId] COUNTER NOT NULL,
	[strKeyId] TEXT(40) NOT NULL,
	[strDescriptionEn] TEXT(250) NOT NULL,
	[strDescriptionAr] TEXT(250),
	[xmlValue] MEMO,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME,
	[strUserName] TEXT(50),
	[strTerminalName] TEXT(50),
	[strVer] TEXT(10),
	CONSTRAINT [PK_sysOption] PRIMARY KEY ([strKeyId])
);

CREATE TABLE [sysReport] (
	[cntId] COUNTER NOT NULL,
	[strReportId] TEXT(200) NOT NULL,
	[strBaseReportId] TEXT(40),
	[strReportDefinitionEn] MEMO,
	[strReportDefinitionAr] MEMO,
	[strReportNameEn] MEMO,
	[strReportNameAr] MEMO,
	[blnSystemReport] BIT NOT NULL,
	[blnDefaultReport] BIT NOT NULL,
	CONSTRAINT [PK_sysReport] PRIMARY KEY ([strReportId])
);

CREATE TABLE [sysTableLock] (
	[cntId] COUNTER NOT NULL,
	[strTableName] TEXT(150) NOT NULL,
	[intTableId] INTEGER NOT NULL,
	[dtmLockedDateEntered] DATETIME NOT NULL,
	[strLockedUserName] TEXT(50) NOT NULL,
	[strLockedTerminalName] TEXT(50) NOT NULL,
	[guidLock] LONGBINARY NOT NULL,
	CONSTRAINT [PK_sysTableLock] PRIMARY KEY ([cntId])
);

CREATE TABLE [SystemOptions] (
	[cntId] COUNTER NOT NULL,
	[strOptionDescription] TEXT(250) NOT NULL,
	[strOptionSetting] TEXT(250),
	[decOptionSetting] DOUBLE,
	[blnOptionSetting] BIT NOT NULL,
	[dtmOptionSetting] DATETIME,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME,
	[strUserName] TEXT(50),
	[strTerminalName] TEXT(50),
	[strVer] TEXT(10),
	CONSTRAINT [PK_SystemOptions] PRIMARY KEY ([strOptionDescription])
);

CREATE TABLE [Transaction] (
	[cntId] COUNTER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[dtmPostDate] DATETIME NOT NULL,
	[strTransactionId] TEXT(40) NOT NULL,
	[strTransactionType] TEXT(40) NOT NULL,
	[strWarehouseId] TEXT(40) NOT NULL,
	[strProductId] TEXT(25) NOT NULL,
	[decQty] DOUBLE NOT NULL,
	[decCost] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Transaction] PRIMARY KEY ([cntId])
);

CREATE TABLE [TransactionType] (
	[cntId] COUNTER NOT NULL,
	[strMenu] TEXT(50),
	[strTransactionType] TEXT(40) NOT NULL,
	[strDescriptionEn] TEXT(100),
	[strDescriptionAr] TEXT(100),
	CONSTRAINT [PK_TransactionType] PRIMARY KEY ([strTransactionType])
);

CREATE TABLE [UnitOfMeasurement] (
	[cntId] COUNTER NOT NULL,
	[intSort] INTEGER NOT NULL,
	[strUnitOfMeasurement] TEXT(150) NOT NULL,
	[strUnitAbbreviation] TEXT(3),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_UnitOfMeasurement] PRIMARY KEY ([strUnitOfMeasurement])
);

CREATE TABLE [User] (
	[cntId] COUNTER NOT NULL,
	[strLoginUsername] TEXT(50) NOT NULL,
	[strFullName] TEXT(150),
	[strLoginPassword] TEXT(50),
	[blnLoginActive] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_User] PRIMARY KEY ([strLoginUsername])
);

CREATE TABLE [Vendor] (
	[cntId] COUNTER NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strCompanyNameEn] TEXT(150) NOT NULL,
	[strCompanyNameAr] TEXT(150),
	[strExpenseAccountId] TEXT(20),
	[strAccountNoWithVendor] TEXT(50),
	[strContactName] TEXT(25),
	[strContactTitle] TEXT(25),
	[strAddress] TEXT(100),
	[strCounty] TEXT(50),
	[strCity] TEXT(25),
	[strState] TEXT(5),
	[strZip] TEXT(12),
	[strCountry] TEXT(25),
	[strPhone] TEXT(25),
	[strFax] TEXT(25),
	[strEmail] TEXT(50),
	[memWebSite] MEMO,
	[strVendorType] TEXT(150),
	[strVendorGroup] TEXT(150),
	[strVendorRegion] TEXT(150),
	[strAltContact] TEXT(30),
	[strNotes] MEMO,
	[strDirections] MEMO,
	[strTerms] TEXT(25),
	[dblCreditLimit] DOUBLE NOT NULL,
	[strShipVia] TEXT(25),
	[strSpecialize] TEXT(50),
	[strManager] TEXT(25),
	[strCurrencyId] TEXT(3),
	[strAccountId] TEXT(25),
	[decOpeningBalance] DOUBLE,
	[dtmOpeningBalanceDate] DATETIME,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Vendor] PRIMARY KEY ([strVendorId])
);

CREATE TABLE [VendorCreditMemo] (
	[cntId] COUNTER NOT NULL,
	[strVendorCreditMemoId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strCreditMemoPurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_VendorCreditMemo] PRIMARY KEY ([strVendorCreditMemoId])
);

CREATE TABLE [VendorDebitMemo] (
	[cntId] COUNTER NOT NULL,
	[strVendorDebitMemoId] TEXT(40) NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strDebitMemoPurposeId] TEXT(25) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_VendorDebitMemo] PRIMARY KEY ([strVendorDebitMemoId])
);

CREATE TABLE [VendorPaymentVoucher] (
	[cntId] COUNTER NOT NULL,
	[strVendorPaymentVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25),
	[strCashAccountId] TEXT(25),
	[strBankId] TEXT(40),
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_VendorPaymentVoucher] PRIMARY KEY ([strVendorPaymentVoucherId])
);

CREATE TABLE [VendorReceiptVoucher] (
	[cntId] COUNTER NOT NULL,
	[strVendorReceiptVoucherId] TEXT(40) NOT NULL,
	[intPaymentTypeId] INTEGER NOT NULL,
	[blnDepositToCashAccount] BIT NOT NULL,
	[strCashAccountId] TEXT(25),
	[dtmDate] DATETIME NOT NULL,
	[strVendorId] TEXT(40) NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strBankId] TEXT(40),
	[strBankAccountId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnDeposited] BIT NOT NULL,
	[strBankDepositId] TEXT(40),
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_VendorReceiptVoucher] PRIMARY KEY ([strVendorReceiptVoucherId])
);

CREATE TABLE [Warehouse] (
	[cntId] COUNTER NOT NULL,
	[strWarehouseId] TEXT(40) NOT NULL,
	[strDescriptionEn] TEXT(255) NOT NULL,
	[strDescriptionAr] TEXT(255),
	[strAddress] TEXT(255),
	[strTelephone] TEXT(25),
	[strFacsimile] TEXT(25),
	[strEmail] TEXT(50),
	[blnShowroom] BIT NOT NULL,
	[blnMainWarehouse] BIT NOT NULL,
	[strSalesIncomeAccountId] TEXT(25),
	[strSalesReturnAccountId] TEXT(25),
	[strInventoryAssetsAccountId] TEXT(25),
	[strCostOfSalesAccountId] TEXT(25),
	[strRemarks] TEXT(255),
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Warehouse] PRIMARY KEY ([strWarehouseId])
);

CREATE TABLE [Withdrawal] (
	[cntId] COUNTER NOT NULL,
	[strWithdrawalId] TEXT(40) NOT NULL,
	[intWithdrawalTypeId] INTEGER NOT NULL,
	[dtmDate] DATETIME NOT NULL,
	[strCurrencyId] TEXT(3) NOT NULL,
	[decExchangeRate] DOUBLE NOT NULL,
	[decAmountRate] DOUBLE NOT NULL,
	[decAmount] DOUBLE NOT NULL,
	[strPayeeId] TEXT(25),
	[strChequeId] TEXT(25),
	[strChequeNo] TEXT(50),
	[dtmChequeDate] DATETIME,
	[strBankAccountId] TEXT(25) NOT NULL,
	[strCashAccountId] TEXT(25) NOT NULL,
	[strRemarks] TEXT(255),
	[blnPosted] BIT NOT NULL,
	[dtmPostedDate] DATETIME,
	[strGeneralLedgerId] TEXT(40),
	[blnReconciled] BIT NOT NULL,
	[decAmountReconciled] DOUBLE NOT NULL,
	[blnAllocated] BIT NOT NULL,
	[decAmountAllocated] DOUBLE NOT NULL,
	[blnVoid] BIT NOT NULL,
	[sintRecVer] SMALLINT NOT NULL,
	[dtmDateEntered] DATETIME NOT NULL,
	[strUserName] TEXT(50) NOT NULL,
	[strTerminalName] TEXT(50) NOT NULL,
	[strVer] TEXT(10) NOT NULL,
	CONSTRAINT [PK_Withdrawal] PRIMARY KEY ([strWithdrawalId])
);

-- Views

-- One row per audited field change: the detail row with its audit master, audit type and user.
CREATE VIEW [VWAudit] AS
SELECT d.AutoID, m.TrxID AS TrxNo, m.UserID, u.strFullName AS UserName, m.SourceTrxID, m.TrxDate,
	m.MachineID AS ComputerName, m.ScreenID, m.ScreenNameA, m.ScreenNameE, d.SerialNo, d.FieldName, m.TrxType,
	y.EDescription AS TrxTypeE, y.ADescription AS TrxTypeA, d.OldValue AS OldValueE, d.OldValue AS OldValueA,
	d.NewValue AS NewValueE, d.NewValue AS NewValueA
FROM (([AuditDetail] AS d INNER JOIN [AuditMaster] AS m ON d.TrxID = m.TrxID)
	LEFT JOIN [AuditType] AS y ON m.TrxType = y.ID)
	LEFT JOIN [User] AS u ON m.UserID = u.strLoginUsername;

-- The documents that move money into a bank account (deposits: Debit) or out of it (payments and
-- withdrawals: Credit). Received payments reach the bank through bank deposits.
CREATE VIEW [vwBankAccountRegister] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.blnPosted, a.blnVoid, a.strTrxAllocation,
	a.strBankAccountId, t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'BankDepositEntity' AS strEntityType, dtmDate AS dtmTrxDate, strBankDepositId AS strTrxNo, decAmount AS decTrxAmount,
		CLng(blnPosted) AS blnPosted, CLng(blnVoid) AS blnVoid, 'Debit' AS strTrxAllocation, strBankAccountId FROM [BankDeposit]
	UNION ALL SELECT 'BankDepositCashEntity', dtmDate, strBankDepositCashId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strBankAccountId FROM [BankDepositCash]
	UNION ALL SELECT 'CustomerPaymentVoucherEntity', dtmDate, strCustomerPaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strBankAccountId FROM [CustomerPaymentVoucher]
	UNION ALL SELECT 'EmployeePaymentVoucherEntity', dtmDate, strEmployeePaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strBankAccountId FROM [EmployeePaymentVoucher]
	UNION ALL SELECT 'MiscellaneousPaymentEntity', dtmDate, strMiscellaneousPaymentId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strBankAccountId FROM [MiscellaneousPayment]
	UNION ALL SELECT 'VendorPaymentVoucherEntity', dtmDate, strVendorPaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strBankAccountId FROM [VendorPaymentVoucher]
	UNION ALL SELECT 'WithdrawalEntity', dtmDate, strWithdrawalId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strBankAccountId FROM [Withdrawal]) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The documents that move money into a cash account (receipts, withdrawals from the bank: Debit)
-- or out of it (payments, cash taken to the bank: Credit).
CREATE VIEW [vwCashAccountRegister] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.blnPosted, a.blnVoid, a.strTrxAllocation,
	a.strCashAccountId, t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'BankDepositCashEntity' AS strEntityType, dtmDate AS dtmTrxDate, strBankDepositCashId AS strTrxNo, decAmount AS decTrxAmount,
		CLng(blnPosted) AS blnPosted, CLng(blnVoid) AS blnVoid, 'Credit' AS strTrxAllocation, strCashAccountId FROM [BankDepositCash]
	UNION ALL SELECT 'CustomerPaymentVoucherEntity', dtmDate, strCustomerPaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strCashAccountId FROM [CustomerPaymentVoucher]
	UNION ALL SELECT 'EmployeePaymentVoucherEntity', dtmDate, strEmployeePaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strCashAccountId FROM [EmployeePaymentVoucher]
	UNION ALL SELECT 'MiscellaneousPaymentEntity', dtmDate, strMiscellaneousPaymentId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strCashAccountId FROM [MiscellaneousPayment]
	UNION ALL SELECT 'VendorPaymentVoucherEntity', dtmDate, strVendorPaymentVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Credit', strCashAccountId FROM [VendorPaymentVoucher]
	UNION ALL SELECT 'CustomerReceiptVoucherEntity', dtmDate, strCustomerReceiptVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strCashAccountId FROM [CustomerReceiptVoucher]
	UNION ALL SELECT 'EmployeeReceiptVoucherEntity', dtmDate, strEmployeeReceiptVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strCashAccountId FROM [EmployeeReceiptVoucher]
	UNION ALL SELECT 'MiscellaneousRevenueEntity', dtmDate, strMiscellaneousRevenueId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strCashAccountId FROM [MiscellaneousRevenue]
	UNION ALL SELECT 'VendorReceiptVoucherEntity', dtmDate, strVendorReceiptVoucherId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strCashAccountId FROM [VendorReceiptVoucher]
	UNION ALL SELECT 'WithdrawalEntity', dtmDate, strWithdrawalId, decAmount, CLng(blnPosted), CLng(blnVoid), 'Debit', strCashAccountId FROM [Withdrawal]) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The bank account documents with their reconciliation state: deposits (strType Deposit) and
-- payments and withdrawals (strType Withdrawal), with the name of the one paid.
CREATE VIEW [vwBankReconciliation] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.strPayeeEn, a.strPayeeAr, a.blnPosted, a.blnVoid,
	a.decAmountReconciled, a.blnReconciled, a.strType, a.strBankAccountId,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'BankDepositEntity' AS strEntityType, v.dtmDate AS dtmTrxDate, v.strBankDepositId AS strTrxNo, v.decAmount AS decTrxAmount,
		NULL AS strPayeeEn, NULL AS strPayeeAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Deposit' AS strType, v.strBankAccountId
		FROM [BankDeposit] AS v
	UNION ALL SELECT 'BankDepositCashEntity', v.dtmDate, v.strBankDepositCashId, v.decAmount, NULL, NULL, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Deposit', v.strBankAccountId FROM [BankDepositCash] AS v
	UNION ALL SELECT 'CustomerPaymentVoucherEntity', v.dtmDate, v.strCustomerPaymentVoucherId, v.decAmount, p.strCompanyNameEn, p.strCompanyNameAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Withdrawal', v.strBankAccountId FROM [CustomerPaymentVoucher] AS v LEFT JOIN [Customer] AS p ON v.strCustomerId = p.strCustomerId
	UNION ALL SELECT 'EmployeePaymentVoucherEntity', v.dtmDate, v.strEmployeePaymentVoucherId, v.decAmount, p.strFullNameEn, p.strFullNameAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Withdrawal', v.strBankAccountId FROM [EmployeePaymentVoucher] AS v LEFT JOIN [Employee] AS p ON v.strEmployeeId = p.strEmployeeId
	UNION ALL SELECT 'VendorPaymentVoucherEntity', v.dtmDate, v.strVendorPaymentVoucherId, v.decAmount, p.strCompanyNameEn, p.strCompanyNameAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Withdrawal', v.strBankAccountId FROM [VendorPaymentVoucher] AS v LEFT JOIN [Vendor] AS p ON v.strVendorId = p.strVendorId
	UNION ALL SELECT 'WithdrawalEntity', v.dtmDate, v.strWithdrawalId, v.decAmount, p.strPayeeEn, p.strPayeeAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Withdrawal', v.strBankAccountId FROM [Withdrawal] AS v LEFT JOIN [Payee] AS p ON v.strPayeeId = p.strPayeeId
	UNION ALL SELECT 'MiscellaneousPaymentEntity', v.dtmDate, v.strMiscellaneousPaymentId, v.decAmount, p.strPayeeEn, p.strPayeeAr, v.blnPosted, v.blnVoid, v.decAmountReconciled, v.blnReconciled, 'Withdrawal', v.strBankAccountId FROM [MiscellaneousPayment] AS v LEFT JOIN [Payee] AS p ON v.strPayeeId = p.strPayeeId) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The cost center allocations, with the account's descriptions and the transaction's date as the
-- general ledger records it.
CREATE VIEW [vwCostCenterStatement] AS
SELECT a.strEntityType, g.dtmDate, a.strTransactionId, a.intTransactionLineNo, a.strCostCenterId, a.strAccountId,
	c.strDescriptionEn, c.strDescriptionAr, a.decAmount, a.intAmountType, a.blnVoid, a.blnPosted,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (([CostCenterAllocation] AS a
	LEFT JOIN [Account] AS c ON a.strAccountId = c.strAccountId)
	LEFT JOIN (SELECT DISTINCT strTransactionId, dtmDate FROM [GeneralLedger]) AS g ON a.strTransactionId = g.strTransactionId)
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The customer documents that are allocated against each other: what the customer owes (sales,
-- debit memos, payments to the customer, the opening balance: Debit) and what settles it (returns,
-- credit memos, receipts: Credit). A sale's amount is the sum of its lines ((price - discount) *
-- quantity, as CustomerSaleDetailEntity.DecLineTotal) less its transaction discount.
CREATE VIEW [vwCustomerAllocation] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.strCustomerId, a.blnPosted, a.blnVoid,
	a.decAmountAllocated, a.blnAllocated, a.strTrxAllocation, a.blnPaidFullInCash,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr,
	c.strCompanyNameEn, c.strCompanyNameAr
FROM ((SELECT 'CustomerSaleEntity' AS strEntityType, h.dtmDate AS dtmTrxDate, h.strCustomerSaleId AS strTrxNo,
		(SELECT Sum((d.decSalesPrice - d.decDiscount) * d.decQty) FROM [CustomerSaleDetail] AS d WHERE d.strCustomerSaleId = h.strCustomerSaleId) - h.decTransactionDiscount AS decTrxAmount,
		h.strCustomerId, CLng(h.blnPosted) AS blnPosted, CLng(h.blnVoid) AS blnVoid, h.decAmountAllocated, h.blnAllocated,
		'Debit' AS strTrxAllocation, CLng(h.blnPaidFullInCash) AS blnPaidFullInCash FROM [CustomerSale] AS h
	UNION ALL SELECT 'CustomerAssetSaleEntity', h.dtmDate, h.strCustomerAssetSaleId, (SELECT Sum((d.decSalesPrice - d.decDiscount) * d.decQty) FROM [CustomerAssetSaleDetail] AS d WHERE d.strCustomerAssetSaleId = h.strCustomerAssetSaleId) - h.decTransactionDiscount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit', CLng(h.blnPaidFullInCash) FROM [CustomerAssetSale] AS h
	UNION ALL SELECT 'CustomerServiceSaleEntity', h.dtmDate, h.strCustomerServiceSaleId, h.decTransactionAmount - h.decTransactionDiscount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit', CLng(h.blnPaidFullInCash) FROM [CustomerServiceSale] AS h
	UNION ALL SELECT 'CustomerDebitMemoEntity', h.dtmDate, h.strCustomerDebitMemoId, h.decAmount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit', 0 FROM [CustomerDebitMemo] AS h
	UNION ALL SELECT 'CustomerPaymentVoucherEntity', h.dtmDate, h.strCustomerPaymentVoucherId, h.decAmount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit', 0 FROM [CustomerPaymentVoucher] AS h
	UNION ALL SELECT 'CustomerReturnEntity', h.dtmDate, h.strCustomerReturnId, (SELECT Sum((d.decSalesPrice - d.decDiscount) * d.decQty) FROM [CustomerReturnDetail] AS d WHERE d.strCustomerReturnId = h.strCustomerReturnId) - h.decTransactionDiscount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit', 0 FROM [CustomerReturn] AS h
	UNION ALL SELECT 'CustomerCreditMemoEntity', h.dtmDate, h.strCustomerCreditMemoId, h.decAmount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit', 0 FROM [CustomerCreditMemo] AS h
	UNION ALL SELECT 'CustomerReceiptVoucherEntity', h.dtmDate, h.strCustomerReceiptVoucherId, h.decAmount, h.strCustomerId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit', 0 FROM [CustomerReceiptVoucher] AS h
	UNION ALL SELECT 'CustomerEntity', h.dtmOpeningBalanceDate, h.strCustomerId, h.decOpeningBalance, h.strCustomerId, -1, 0, h.decAmountAllocated, h.blnAllocated, 'Debit', 0
		FROM [Customer] AS h WHERE h.decOpeningBalance <> 0) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType)
	LEFT JOIN [Customer] AS c ON a.strCustomerId = c.strCustomerId;

-- The vendor documents that are allocated against each other: what is owed to the vendor
-- (purchases, purchase costs, service purchases, credit memos, vendor receipts, the opening balance:
-- Credit) and what settles it (purchase returns, debit memos, payments: Debit). A purchase's amount
-- is the sum of its lines (cost * quantity) less its transaction discount.
CREATE VIEW [vwVendorAllocation] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.strVendorId, a.blnPosted, a.blnVoid,
	a.decAmountAllocated, a.blnAllocated, a.strTrxAllocation,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'PurchaseEntity' AS strEntityType, h.dtmDate AS dtmTrxDate, h.strPurchaseId AS strTrxNo,
		(SELECT Sum(d.decCost * d.decQty) FROM [PurchaseDetail] AS d WHERE d.strPurchaseId = h.strPurchaseId) - h.decTransactionDiscount AS decTrxAmount,
		h.strVendorId, CLng(h.blnPosted) AS blnPosted, CLng(h.blnVoid) AS blnVoid, h.decAmountAllocated, h.blnAllocated,
		'Credit' AS strTrxAllocation FROM [Purchase] AS h
	UNION ALL SELECT 'AssetPurchaseEntity', h.dtmDate, h.strAssetPurchaseId, (SELECT Sum(d.decCost * d.decQty) FROM [AssetPurchaseDetail] AS d WHERE d.strAssetPurchaseId = h.strAssetPurchaseId) - h.decTransactionDiscount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit' FROM [AssetPurchase] AS h
	UNION ALL SELECT 'PurchaseCostEntity', h.dtmDate, h.strPurchaseCostId, h.decTransactionAmount - h.decTransactionDiscount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit' FROM [PurchaseCost] AS h
	UNION ALL SELECT 'ServicePurchaseEntity', h.dtmDate, h.strServicePurchaseId, h.decTransactionAmount - h.decTransactionDiscount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit' FROM [ServicePurchase] AS h
	UNION ALL SELECT 'VendorCreditMemoEntity', h.dtmDate, h.strVendorCreditMemoId, h.decAmount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit' FROM [VendorCreditMemo] AS h
	UNION ALL SELECT 'VendorReceiptVoucherEntity', h.dtmDate, h.strVendorReceiptVoucherId, h.decAmount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Credit' FROM [VendorReceiptVoucher] AS h
	UNION ALL SELECT 'PurchaseReturnEntity', h.dtmDate, h.strPurchaseReturnId, (SELECT Sum(d.decCost * d.decQty) FROM [PurchaseReturnDetail] AS d WHERE d.strPurchaseReturnId = h.strPurchaseReturnId) - h.decTransactionDiscount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit' FROM [PurchaseReturn] AS h
	UNION ALL SELECT 'VendorDebitMemoEntity', h.dtmDate, h.strVendorDebitMemoId, h.decAmount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit' FROM [VendorDebitMemo] AS h
	UNION ALL SELECT 'VendorPaymentVoucherEntity', h.dtmDate, h.strVendorPaymentVoucherId, h.decAmount, h.strVendorId, CLng(h.blnPosted), CLng(h.blnVoid), h.decAmountAllocated, h.blnAllocated, 'Debit' FROM [VendorPaymentVoucher] AS h
	UNION ALL SELECT 'VendorEntity', h.dtmOpeningBalanceDate, h.strVendorId, h.decOpeningBalance, h.strVendorId, -1, 0, h.decAmountAllocated, h.blnAllocated, 'Credit'
		FROM [Vendor] AS h WHERE h.decOpeningBalance <> 0) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The employee documents that are allocated against each other: payments to the employee and the
-- opening balance (Debit) and receipts from the employee (Credit), with the purpose's descriptions.
-- dtmTrxDate is text, as Employee.dtmOpeningBalanceDate is.
CREATE VIEW [vwEmployeeAllocation] AS
SELECT a.strEntityType, a.dtmTrxDate, a.strTrxNo, a.decTrxAmount, a.strEmployeeId, a.blnPosted, a.blnVoid,
	a.decAmountAllocated, a.blnAllocated, a.strTrxAllocation,
	p.strDescriptionEn AS strPurposeDescriptionEn, p.strDescriptionAr AS strPurposeDescriptionAr, a.strEmployeePurposeId,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM ((SELECT 'EmployeePaymentVoucherEntity' AS strEntityType, h.dtmDate AS dtmTrxDate, h.strEmployeePaymentVoucherId AS strTrxNo,
		h.decAmount AS decTrxAmount, h.strEmployeeId, CLng(h.blnPosted) AS blnPosted, CLng(h.blnVoid) AS blnVoid,
		h.decAmountAllocated, h.blnAllocated, 'Debit' AS strTrxAllocation, h.strEmployeePurposeId FROM [EmployeePaymentVoucher] AS h
	UNION ALL SELECT 'EmployeeReceiptVoucherEntity', h.dtmDate, h.strEmployeeReceiptVoucherId, h.decAmount, h.strEmployeeId, CLng(h.blnPosted), CLng(h.blnVoid),
		h.decAmountAllocated, h.blnAllocated, 'Credit', h.strEmployeePurposeId FROM [EmployeeReceiptVoucher] AS h
	UNION ALL SELECT 'EmployeeEntity', h.dtmOpeningBalanceDate, h.strEmployeeId, h.decOpeningBalance, h.strEmployeeId, -1, 0,
		h.decAmountAllocated, h.blnAllocated, 'Debit', NULL FROM [Employee] AS h WHERE h.decOpeningBalance <> 0) AS a
	LEFT JOIN [EmployeePurpose] AS p ON a.strEmployeePurposeId = p.strEmployeePurposeId)
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- What each customer still owes (the unallocated part of the Debit documents of
-- vwCustomerAllocation that are not void), by the age in days of the document.
CREATE VIEW [vwCustomerDebtAging] AS
SELECT a.strCustomerId, a.strCompanyNameEn, a.strCompanyNameAr,
	Sum(IIf(DateDiff('d', a.dtmTrxDate, Date()) BETWEEN 31 AND 60, a.decTrxAmount - a.decAmountAllocated, 0.0)) AS ThirtyOneToSixty,
	Sum(IIf(DateDiff('d', a.dtmTrxDate, Date()) <= 30, a.decTrxAmount - a.decAmountAllocated, 0.0)) AS ZeroToThirty,
	Sum(IIf(DateDiff('d', a.dtmTrxDate, Date()) BETWEEN 61 AND 90, a.decTrxAmount - a.decAmountAllocated, 0.0)) AS SixtyOneToNinety,
	Sum(IIf(DateDiff('d', a.dtmTrxDate, Date()) BETWEEN 91 AND 120, a.decTrxAmount - a.decAmountAllocated, 0.0)) AS NinetyOneToOneTwenty,
	Sum(IIf(DateDiff('d', a.dtmTrxDate, Date()) > 120, a.decTrxAmount - a.decAmountAllocated, 0.0)) AS GreaterThanOneTwenty,
	Sum(a.decTrxAmount - a.decAmountAllocated) AS TotalOutstanding
FROM [vwCustomerAllocation] AS a
WHERE a.strTrxAllocation = 'Debit' AND a.blnVoid = 0
GROUP BY a.strCustomerId, a.strCompanyNameEn, a.strCompanyNameAr;

-- How many rows of the tables with a strAccountId column name each account.
CREATE VIEW [vwGetAccountCount] AS
SELECT Sum(u.n) AS TotalUses, u.strAccountId
FROM (SELECT strAccountId, 1.0 AS n FROM [BankAccount]
	UNION ALL SELECT strAccountId, 1.0 FROM [CashAccount]
	UNION ALL SELECT strAccountId, 1.0 FROM [CostCenterAllocation]
	UNION ALL SELECT strAccountId, 1.0 FROM [CreditMemoPurpose]
	UNION ALL SELECT strAccountId, 1.0 FROM [Customer]
	UNION ALL SELECT strAccountId, 1.0 FROM [DebitMemoPurpose]
	UNION ALL SELECT strAccountId, 1.0 FROM [DefaultAccount]
	UNION ALL SELECT strAccountId, 1.0 FROM [EmployeeAdditionType]
	UNION ALL SELECT strAccountId, 1.0 FROM [EmployeeDeductionType]
	UNION ALL SELECT strAccountId, 1.0 FROM [EmployeePurpose]
	UNION ALL SELECT strAccountId, 1.0 FROM [GeneralLedger]
	UNION ALL SELECT strAccountId, 1.0 FROM [JournalDetail]
	UNION ALL SELECT strAccountId, 1.0 FROM [MiscellaneousExpense]
	UNION ALL SELECT strAccountId, 1.0 FROM [MiscellaneousIncome]
	UNION ALL SELECT strAccountId, 1.0 FROM [PaymentVoucher]
	UNION ALL SELECT strAccountId, 1.0 FROM [PaymentVoucherDetail]
	UNION ALL SELECT strAccountId, 1.0 FROM [PurchaseCostType]
	UNION ALL SELECT strAccountId, 1.0 FROM [ReceiptVoucher]
	UNION ALL SELECT strAccountId, 1.0 FROM [ReceiptVoucherDetail]
	UNION ALL SELECT strAccountId, 1.0 FROM [Vendor]) AS u
WHERE u.strAccountId IS NOT NULL
GROUP BY u.strAccountId;

-- The customers, vendors, bank accounts and cash accounts, each with its account and that account's descriptions.
CREATE VIEW [vwLookupList] AS
SELECT e.strEntityType, e.strEntityId, e.strCompanyNameEn, e.strCompanyNameAr, e.strAccountId,
	c.strDescriptionEn AS AccountDescriptionEn, c.strDescriptionAr AS AccountDescriptionAr
FROM (SELECT 'CustomerEntity' AS strEntityType, strCustomerId AS strEntityId, strCompanyNameEn, strCompanyNameAr, strAccountId FROM [Customer]
	UNION ALL SELECT 'VendorEntity', strVendorId, strCompanyNameEn, strCompanyNameAr, strAccountId FROM [Vendor]
	UNION ALL SELECT 'BankAccountEntity', strBankAccountId, strDescriptionEn, strDescriptionAr, strAccountId FROM [BankAccount]
	UNION ALL SELECT 'CashAccountEntity', strCashAccountId, strDescriptionEn, strDescriptionAr, strAccountId FROM [CashAccount]) AS e
	LEFT JOIN [Account] AS c ON e.strAccountId = c.strAccountId;

-- The posted and void state of the documents that carry their amount (documents whose amount is only in their lines are not here).
CREATE VIEW [vwPostStatus] AS
SELECT a.strEntityType, a.strTrxNo, a.dtmDate, a.decTrxAmount, a.blnPosted, a.blnVoid,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'AssetDepreciationEntity' AS strEntityType, strAssetDepreciationId AS strTrxNo, dtmDate, decDepreciationValue AS decTrxAmount, blnPosted, blnVoid FROM [AssetDepreciation]
	UNION ALL SELECT 'BankDepositEntity', strBankDepositId, dtmDate, decAmount, blnPosted, blnVoid FROM [BankDeposit]
	UNION ALL SELECT 'BankDepositCashEntity', strBankDepositCashId, dtmDate, decAmount, blnPosted, blnVoid FROM [BankDepositCash]
	UNION ALL SELECT 'CustomerCreditMemoEntity', strCustomerCreditMemoId, dtmDate, decAmount, blnPosted, blnVoid FROM [CustomerCreditMemo]
	UNION ALL SELECT 'CustomerDebitMemoEntity', strCustomerDebitMemoId, dtmDate, decAmount, blnPosted, blnVoid FROM [CustomerDebitMemo]
	UNION ALL SELECT 'CustomerPaymentVoucherEntity', strCustomerPaymentVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [CustomerPaymentVoucher]
	UNION ALL SELECT 'CustomerReceiptVoucherEntity', strCustomerReceiptVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [CustomerReceiptVoucher]
	UNION ALL SELECT 'CustomerServiceSaleEntity', strCustomerServiceSaleId, dtmDate, decTransactionAmount - decTransactionDiscount, blnPosted, blnVoid FROM [CustomerServiceSale]
	UNION ALL SELECT 'EmployeeBenefitsCalculationEntity', strEmployeeBenefitsCalculationId, dtmDate, decAmount, blnPosted, blnVoid FROM [EmployeeBenefitsCalculation]
	UNION ALL SELECT 'EmployeePaymentVoucherEntity', strEmployeePaymentVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [EmployeePaymentVoucher]
	UNION ALL SELECT 'EmployeeReceiptVoucherEntity', strEmployeeReceiptVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [EmployeeReceiptVoucher]
	UNION ALL SELECT 'EmployeeSalaryEntity', strEmployeeSalaryId, dtmDate, decAmount, blnPosted, blnVoid FROM [EmployeeSalary]
	UNION ALL SELECT 'MiscellaneousPaymentEntity', strMiscellaneousPaymentId, dtmDate, decAmount, blnPosted, blnVoid FROM [MiscellaneousPayment]
	UNION ALL SELECT 'MiscellaneousRevenueEntity', strMiscellaneousRevenueId, dtmDate, decAmount, blnPosted, blnVoid FROM [MiscellaneousRevenue]
	UNION ALL SELECT 'PaymentVoucherEntity', strPaymentVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [PaymentVoucher]
	UNION ALL SELECT 'PurchaseCostEntity', strPurchaseCostId, dtmDate, decTransactionAmount - decTransactionDiscount, blnPosted, blnVoid FROM [PurchaseCost]
	UNION ALL SELECT 'ReceiptVoucherEntity', strReceiptVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [ReceiptVoucher]
	UNION ALL SELECT 'ServicePurchaseEntity', strServicePurchaseId, dtmDate, decTransactionAmount - decTransactionDiscount, blnPosted, blnVoid FROM [ServicePurchase]
	UNION ALL SELECT 'VendorCreditMemoEntity', strVendorCreditMemoId, dtmDate, decAmount, blnPosted, blnVoid FROM [VendorCreditMemo]
	UNION ALL SELECT 'VendorDebitMemoEntity', strVendorDebitMemoId, dtmDate, decAmount, blnPosted, blnVoid FROM [VendorDebitMemo]
	UNION ALL SELECT 'VendorPaymentVoucherEntity', strVendorPaymentVoucherId, dtmDate, decAmount, blnPosted, blnVoid FROM [VendorPaymentVoucher]
	UNION ALL SELECT 'WithdrawalEntity', strWithdrawalId, dtmDate, decAmount, blnPosted, blnVoid FROM [Withdrawal]) AS a
	LEFT JOIN [TransactionType] AS t ON t.strTransactionType & 'Entity' = a.strEntityType;

-- The documents of vwPostStatus, named by their entity type.
CREATE VIEW [vwTransactionList] AS
SELECT strEntityType AS strEntityTypeName, strTrxNo, dtmDate, decTrxAmount, blnPosted, blnVoid, strTransactionTypeEn, strTransactionTypeAr
FROM [vwPostStatus];

-- The item lines of sales, customer returns, purchases and purchase returns, with the customer or vendor.
CREATE VIEW [vwStockLog] AS
SELECT a.TrxType, a.TrxDate, a.TrxNo, a.Party, a.PartyName, a.Qty, a.PartyNameAr,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr, a.TrxProduct
FROM (SELECT 'CustomerSale' AS TrxType, h.dtmDate AS TrxDate, h.strCustomerSaleId AS TrxNo, h.strCustomerId AS Party, p.strCompanyNameEn AS PartyName, d.decQty AS Qty,
		p.strCompanyNameAr AS PartyNameAr, d.strProductId AS TrxProduct
		FROM ([CustomerSale] AS h INNER JOIN [CustomerSaleDetail] AS d ON h.strCustomerSaleId = d.strCustomerSaleId) LEFT JOIN [Customer] AS p ON h.strCustomerId = p.strCustomerId
	UNION ALL SELECT 'CustomerReturn', h.dtmDate, h.strCustomerReturnId, h.strCustomerId, p.strCompanyNameEn, d.decQty, p.strCompanyNameAr, d.strProductId
		FROM ([CustomerReturn] AS h INNER JOIN [CustomerReturnDetail] AS d ON h.strCustomerReturnId = d.strCustomerReturnId) LEFT JOIN [Customer] AS p ON h.strCustomerId = p.strCustomerId
	UNION ALL SELECT 'Purchase', h.dtmDate, h.strPurchaseId, h.strVendorId, p.strCompanyNameEn, d.decQty, p.strCompanyNameAr, d.strProductId
		FROM ([Purchase] AS h INNER JOIN [PurchaseDetail] AS d ON h.strPurchaseId = d.strPurchaseId) LEFT JOIN [Vendor] AS p ON h.strVendorId = p.strVendorId
	UNION ALL SELECT 'PurchaseReturn', h.dtmDate, h.strPurchaseReturnId, h.strVendorId, p.strCompanyNameEn, d.decQty, p.strCompanyNameAr, d.strProductId
		FROM ([PurchaseReturn] AS h INNER JOIN [PurchaseReturnDetail] AS d ON h.strPurchaseReturnId = d.strPurchaseReturnId) LEFT JOIN [Vendor] AS p ON h.strVendorId = p.strVendorId) AS a
	LEFT JOIN [TransactionType] AS t ON a.TrxType = t.strTransactionType;

-- The item lines of sales, customer returns, purchases and purchase returns, with the item's
-- descriptions. Amount is the line total ((price - discount) * quantity for sales and returns, cost
-- * quantity for purchases and purchase returns).
CREATE VIEW [vwTransactionByItem] AS
SELECT a.TrxType, a.ItemNo, a.TrxDate, i.strDescriptionEn AS ItemName, a.Qty, a.Amount, i.strDescriptionAr AS ItemNameAr,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM ((SELECT 'CustomerSale' AS TrxType, d.strProductId AS ItemNo, h.dtmDate AS TrxDate, d.decQty AS Qty, (d.decSalesPrice - d.decDiscount) * d.decQty AS Amount
		FROM [CustomerSale] AS h INNER JOIN [CustomerSaleDetail] AS d ON h.strCustomerSaleId = d.strCustomerSaleId
	UNION ALL SELECT 'CustomerReturn', d.strProductId, h.dtmDate, d.decQty, (d.decSalesPrice - d.decDiscount) * d.decQty
		FROM [CustomerReturn] AS h INNER JOIN [CustomerReturnDetail] AS d ON h.strCustomerReturnId = d.strCustomerReturnId
	UNION ALL SELECT 'Purchase', d.strProductId, h.dtmDate, d.decQty, d.decCost * d.decQty
		FROM [Purchase] AS h INNER JOIN [PurchaseDetail] AS d ON h.strPurchaseId = d.strPurchaseId
	UNION ALL SELECT 'PurchaseReturn', d.strProductId, h.dtmDate, d.decQty, d.decCost * d.decQty
		FROM [PurchaseReturn] AS h INNER JOIN [PurchaseReturnDetail] AS d ON h.strPurchaseReturnId = d.strPurchaseReturnId) AS a
	LEFT JOIN [InventoryItem] AS i ON a.ItemNo = i.strProductId)
	LEFT JOIN [TransactionType] AS t ON a.TrxType = t.strTransactionType;

-- The sales, customer returns, purchases and purchase returns, one row each, with the customer or
-- vendor and the sums of their lines' quantities and totals (as in vwTransactionByItem).
CREATE VIEW [vwTransaction] AS
SELECT a.TrxType, a.TrxDate, a.TrxNo, a.Party, a.PartyName, a.Qty, a.Amount, a.PartyNameAr,
	t.strDescriptionEn AS strTransactionTypeEn, t.strDescriptionAr AS strTransactionTypeAr
FROM (SELECT 'CustomerSale' AS TrxType, h.dtmDate AS TrxDate, h.strCustomerSaleId AS TrxNo, h.strCustomerId AS Party, p.strCompanyNameEn AS PartyName,
		Sum(d.decQty) AS Qty, Sum((d.decSalesPrice - d.decDiscount) * d.decQty) AS Amount, p.strCompanyNameAr AS PartyNameAr
		FROM ([CustomerSale] AS h INNER JOIN [CustomerSaleDetail] AS d ON h.strCustomerSaleId = d.strCustomerSaleId) LEFT JOIN [Customer] AS p ON h.strCustomerId = p.strCustomerId
		GROUP BY h.dtmDate, h.strCustomerSaleId, h.strCustomerId, p.strCompanyNameEn, p.strCompanyNameAr
	UNION ALL SELECT 'CustomerReturn', h.dtmDate, h.strCustomerReturnId, h.strCustomerId, p.strCompanyNameEn, Sum(d.decQty), Sum((d.decSalesPrice - d.decDiscount) * d.decQty), p.strCompanyNameAr
		FROM ([CustomerReturn] AS h INNER JOIN [CustomerReturnDetail] AS d ON h.strCustomerReturnId = d.strCustomerReturnId) LEFT JOIN [Customer] AS p ON h.strCustomerId = p.strCustomerId
		GROUP BY h.dtmDate, h.strCustomerReturnId, h.strCustomerId, p.strCompanyNameEn, p.strCompanyNameAr
	UNION ALL SELECT 'Purchase', h.dtmDate, h.strPurchaseId, h.strVendorId, p.strCompanyNameEn, Sum(d.decQty), Sum(d.decCost * d.decQty), p.strCompanyNameAr
		FROM ([Purchase] AS h INNER JOIN [PurchaseDetail] AS d ON h.strPurchaseId = d.strPurchaseId) LEFT JOIN [Vendor] AS p ON h.strVendorId = p.strVendorId
		GROUP BY h.dtmDate, h.strPurchaseId, h.strVendorId, p.strCompanyNameEn, p.strCompanyNameAr
	UNION ALL SELECT 'PurchaseReturn', h.dtmDate, h.strPurchaseReturnId, h.strVendorId, p.strCompanyNameEn, Sum(d.decQty), Sum(d.decCost * d.decQty), p.strCompanyNameAr
		FROM ([PurchaseReturn] AS h INNER JOIN [PurchaseReturnDetail] AS d ON h.strPurchaseReturnId = d.strPurchaseReturnId) LEFT JOIN [Vendor] AS p ON h.strVendorId = p.strVendorId
		GROUP BY h.dtmDate, h.strPurchaseReturnId, h.strVendorId, p.strCompanyNameEn, p.strCompanyNameAr) AS a
	LEFT JOIN [TransactionType] AS t ON a.TrxType = t.strTransactionType;

-- The customer receipts not yet deposited in a bank, with the customer and the payment type.
CREATE VIEW [vwUndepositedPayments] AS
SELECT 'CustomerReceiptVoucherEntity' AS strEntityType, r.dtmDate AS dtmTrxDate, r.strCustomerReceiptVoucherId AS strTrxNo,
	r.decAmount AS decTrxAmount, r.strCustomerId, r.blnPosted, r.blnVoid, r.blnAllocated, r.blnDeposited, r.strBankDepositId,
	c.strCompanyNameEn, c.strCompanyNameAr, r.intPaymentTypeId, r.strChequeNo, p.strPaymentTypeEn, p.strPaymentTypeAr,
	(SELECT t.strDescriptionEn FROM [TransactionType] AS t WHERE t.strTransactionType = 'CustomerReceiptVoucher') AS strTransactionTypeEn,
	(SELECT t.strDescriptionAr FROM [TransactionType] AS t WHERE t.strTransactionType = 'CustomerReceiptVoucher') AS strTransactionTypeAr
FROM ([CustomerReceiptVoucher] AS r
	LEFT JOIN [Customer] AS c ON r.strCustomerId = c.strCustomerId)
	LEFT JOIN [PaymentType] AS p ON r.intPaymentTypeId = p.intPaymentTypeId
WHERE r.blnDeposited = False;
