Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace FactoryClasses
    ''' <summary>This class provides static methods to create new instances of DAO object implementations.</summary>
    Public Class DAOFactory
      ''' <summary>
      ''' The constructor is private and every member is Shared, so this class is never
      ''' instantiated. Callers use only the form DAOFactory.CreateXxxDAO().
      ''' </summary>
      Private Sub New()
        End Sub

        ''' <summary>Creates a new instance of the DAO-class for entity Account.</summary>
        ''' <returns>Ready to use IAccountDAO instance.</returns>
        Public Shared Function CreateAccountDAO() As AccountDAO
            ' Each call builds a new instance and nothing is cached or pooled, so two calls never
            ' hand back the same object. A new entity needs its own method in this same one-line
            ' form.
            Return new AccountDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AccountCheque.</summary>
        ''' <returns>Ready to use IAccountChequeDAO instance.</returns>
        Public Shared Function CreateAccountChequeDAO() As AccountChequeDAO
            ' Like every method here, this declares the concrete DAO class as its return type.
            Return new AccountChequeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Asset.</summary>
        ''' <returns>Ready to use IAssetDAO instance.</returns>
        Public Shared Function CreateAssetDAO() As AssetDAO
            Return new AssetDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetDepreciation.</summary>
        ''' <returns>Ready to use IAssetDepreciationDAO instance.</returns>
        Public Shared Function CreateAssetDepreciationDAO() As AssetDepreciationDAO
            Return new AssetDepreciationDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetPurchase.</summary>
        ''' <returns>Ready to use IAssetPurchaseDAO instance.</returns>
        Public Shared Function CreateAssetPurchaseDAO() As AssetPurchaseDAO
            Return new AssetPurchaseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetPurchaseDetail.</summary>
        ''' <returns>Ready to use IAssetPurchaseDetailDAO instance.</returns>
        Public Shared Function CreateAssetPurchaseDetailDAO() As AssetPurchaseDetailDAO
            Return new AssetPurchaseDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetStatus.</summary>
        ''' <returns>Ready to use IAssetStatusDAO instance.</returns>
        Public Shared Function CreateAssetStatusDAO() As AssetStatusDAO
            Return new AssetStatusDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetType.</summary>
        ''' <returns>Ready to use IAssetTypeDAO instance.</returns>
        Public Shared Function CreateAssetTypeDAO() As AssetTypeDAO
            Return new AssetTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetWaste.</summary>
        ''' <returns>Ready to use IAssetWasteDAO instance.</returns>
        Public Shared Function CreateAssetWasteDAO() As AssetWasteDAO
            Return new AssetWasteDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AssetWasteDetail.</summary>
        ''' <returns>Ready to use IAssetWasteDetailDAO instance.</returns>
        Public Shared Function CreateAssetWasteDetailDAO() As AssetWasteDetailDAO
            Return new AssetWasteDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Attachment.</summary>
        ''' <returns>Ready to use IAttachmentDAO instance.</returns>
        Public Shared Function CreateAttachmentDAO() As AttachmentDAO
            Return new AttachmentDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AuditDetail.</summary>
        ''' <returns>Ready to use IAuditDetailDAO instance.</returns>
        Public Shared Function CreateAuditDetailDAO() As AuditDetailDAO
            Return new AuditDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AuditMaster.</summary>
        ''' <returns>Ready to use IAuditMasterDAO instance.</returns>
        Public Shared Function CreateAuditMasterDAO() As AuditMasterDAO
            Return new AuditMasterDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity AuditType.</summary>
        ''' <returns>Ready to use IAuditTypeDAO instance.</returns>
        Public Shared Function CreateAuditTypeDAO() As AuditTypeDAO
            Return new AuditTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Bank.</summary>
        ''' <returns>Ready to use IBankDAO instance.</returns>
        Public Shared Function CreateBankDAO() As BankDAO
            Return new BankDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity BankAccount.</summary>
        ''' <returns>Ready to use IBankAccountDAO instance.</returns>
        Public Shared Function CreateBankAccountDAO() As BankAccountDAO
            ' Like every method here, this returns a new BankAccountDAO on each call, so no state
            ' is shared between callers.
            Return new BankAccountDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity BankDeposit.</summary>
        ''' <returns>Ready to use IBankDepositDAO instance.</returns>
        Public Shared Function CreateBankDepositDAO() As BankDepositDAO
            Return new BankDepositDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity BankDepositCash.</summary>
        ''' <returns>Ready to use IBankDepositCashDAO instance.</returns>
        Public Shared Function CreateBankDepositCashDAO() As BankDepositCashDAO
            Return new BankDepositCashDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity BankDepositDetail.</summary>
        ''' <returns>Ready to use IBankDepositDetailDAO instance.</returns>
        Public Shared Function CreateBankDepositDetailDAO() As BankDepositDetailDAO
            Return new BankDepositDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity BenefitType.</summary>
        ''' <returns>Ready to use IBenefitTypeDAO instance.</returns>
        Public Shared Function CreateBenefitTypeDAO() As BenefitTypeDAO
            Return new BenefitTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CashAccount.</summary>
        ''' <returns>Ready to use ICashAccountDAO instance.</returns>
        Public Shared Function CreateCashAccountDAO() As CashAccountDAO
            ' Like every method here, this returns a new CashAccountDAO on each call, so no state
            ' is shared between callers.
            Return new CashAccountDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Category.</summary>
        ''' <returns>Ready to use ICategoryDAO instance.</returns>
        Public Shared Function CreateCategoryDAO() As CategoryDAO
            Return new CategoryDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CompanyPreference.</summary>
        ''' <returns>Ready to use ICompanyPreferenceDAO instance.</returns>
        Public Shared Function CreateCompanyPreferenceDAO() As CompanyPreferenceDAO
            Return new CompanyPreferenceDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CostCenter.</summary>
        ''' <returns>Ready to use ICostCenterDAO instance.</returns>
        Public Shared Function CreateCostCenterDAO() As CostCenterDAO
            Return new CostCenterDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CostCenterAllocation.</summary>
        ''' <returns>Ready to use ICostCenterAllocationDAO instance.</returns>
        Public Shared Function CreateCostCenterAllocationDAO() As CostCenterAllocationDAO
            Return new CostCenterAllocationDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CreditMemoPurpose.</summary>
        ''' <returns>Ready to use ICreditMemoPurposeDAO instance.</returns>
        Public Shared Function CreateCreditMemoPurposeDAO() As CreditMemoPurposeDAO
            Return new CreditMemoPurposeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Currency.</summary>
        ''' <returns>Ready to use ICurrencyDAO instance.</returns>
        Public Shared Function CreateCurrencyDAO() As CurrencyDAO
            Return new CurrencyDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Customer.</summary>
        ''' <returns>Ready to use ICustomerDAO instance.</returns>
        Public Shared Function CreateCustomerDAO() As CustomerDAO
            Return new CustomerDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerAssetSale.</summary>
        ''' <returns>Ready to use ICustomerAssetSaleDAO instance.</returns>
        Public Shared Function CreateCustomerAssetSaleDAO() As CustomerAssetSaleDAO
            Return new CustomerAssetSaleDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerAssetSaleDetail.</summary>
        ''' <returns>Ready to use ICustomerAssetSaleDetailDAO instance.</returns>
        Public Shared Function CreateCustomerAssetSaleDetailDAO() As CustomerAssetSaleDetailDAO
            Return new CustomerAssetSaleDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerCreditMemo.</summary>
        ''' <returns>Ready to use ICustomerCreditMemoDAO instance.</returns>
        Public Shared Function CreateCustomerCreditMemoDAO() As CustomerCreditMemoDAO
            Return new CustomerCreditMemoDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerDebitMemo.</summary>
        ''' <returns>Ready to use ICustomerDebitMemoDAO instance.</returns>
        Public Shared Function CreateCustomerDebitMemoDAO() As CustomerDebitMemoDAO
            Return new CustomerDebitMemoDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerDeliveryNote.</summary>
        ''' <returns>Ready to use ICustomerDeliveryNoteDAO instance.</returns>
        Public Shared Function CreateCustomerDeliveryNoteDAO() As CustomerDeliveryNoteDAO
            Return new CustomerDeliveryNoteDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerDeliveryNoteDetail.</summary>
        ''' <returns>Ready to use ICustomerDeliveryNoteDetailDAO instance.</returns>
        Public Shared Function CreateCustomerDeliveryNoteDetailDAO() As CustomerDeliveryNoteDetailDAO
            Return new CustomerDeliveryNoteDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerPaymentVoucher.</summary>
        ''' <returns>Ready to use ICustomerPaymentVoucherDAO instance.</returns>
        Public Shared Function CreateCustomerPaymentVoucherDAO() As CustomerPaymentVoucherDAO
            Return new CustomerPaymentVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerQuotation.</summary>
        ''' <returns>Ready to use ICustomerQuotationDAO instance.</returns>
        Public Shared Function CreateCustomerQuotationDAO() As CustomerQuotationDAO
            Return new CustomerQuotationDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerQuotationDetail.</summary>
        ''' <returns>Ready to use ICustomerQuotationDetailDAO instance.</returns>
        Public Shared Function CreateCustomerQuotationDetailDAO() As CustomerQuotationDetailDAO
            Return new CustomerQuotationDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerReceiptVoucher.</summary>
        ''' <returns>Ready to use ICustomerReceiptVoucherDAO instance.</returns>
        Public Shared Function CreateCustomerReceiptVoucherDAO() As CustomerReceiptVoucherDAO
            Return new CustomerReceiptVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerReturn.</summary>
        ''' <returns>Ready to use ICustomerReturnDAO instance.</returns>
        Public Shared Function CreateCustomerReturnDAO() As CustomerReturnDAO
            Return new CustomerReturnDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerReturnDetail.</summary>
        ''' <returns>Ready to use ICustomerReturnDetailDAO instance.</returns>
        Public Shared Function CreateCustomerReturnDetailDAO() As CustomerReturnDetailDAO
            Return new CustomerReturnDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerSale.</summary>
        ''' <returns>Ready to use ICustomerSaleDAO instance.</returns>
        Public Shared Function CreateCustomerSaleDAO() As CustomerSaleDAO
            Return new CustomerSaleDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerSaleDetail.</summary>
        ''' <returns>Ready to use ICustomerSaleDetailDAO instance.</returns>
        Public Shared Function CreateCustomerSaleDetailDAO() As CustomerSaleDetailDAO
            Return new CustomerSaleDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity CustomerServiceSale.</summary>
        ''' <returns>Ready to use ICustomerServiceSaleDAO instance.</returns>
        Public Shared Function CreateCustomerServiceSaleDAO() As CustomerServiceSaleDAO
            Return new CustomerServiceSaleDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity DebitMemoPurpose.</summary>
        ''' <returns>Ready to use IDebitMemoPurposeDAO instance.</returns>
        Public Shared Function CreateDebitMemoPurposeDAO() As DebitMemoPurposeDAO
            Return new DebitMemoPurposeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity DefaultAccount.</summary>
        ''' <returns>Ready to use IDefaultAccountDAO instance.</returns>
        Public Shared Function CreateDefaultAccountDAO() As DefaultAccountDAO
            Return new DefaultAccountDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Employee.</summary>
        ''' <returns>Ready to use IEmployeeDAO instance.</returns>
        Public Shared Function CreateEmployeeDAO() As EmployeeDAO
            Return new EmployeeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeAddition.</summary>
        ''' <returns>Ready to use IEmployeeAdditionDAO instance.</returns>
        Public Shared Function CreateEmployeeAdditionDAO() As EmployeeAdditionDAO
            Return new EmployeeAdditionDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeAdditionType.</summary>
        ''' <returns>Ready to use IEmployeeAdditionTypeDAO instance.</returns>
        Public Shared Function CreateEmployeeAdditionTypeDAO() As EmployeeAdditionTypeDAO
            Return new EmployeeAdditionTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeBenefitsCalculation.</summary>
        ''' <returns>Ready to use IEmployeeBenefitsCalculationDAO instance.</returns>
        Public Shared Function CreateEmployeeBenefitsCalculationDAO() As EmployeeBenefitsCalculationDAO
            Return new EmployeeBenefitsCalculationDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeDeduction.</summary>
        ''' <returns>Ready to use IEmployeeDeductionDAO instance.</returns>
        Public Shared Function CreateEmployeeDeductionDAO() As EmployeeDeductionDAO
            Return new EmployeeDeductionDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeDeductionType.</summary>
        ''' <returns>Ready to use IEmployeeDeductionTypeDAO instance.</returns>
        Public Shared Function CreateEmployeeDeductionTypeDAO() As EmployeeDeductionTypeDAO
            Return new EmployeeDeductionTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeDepartment.</summary>
        ''' <returns>Ready to use IEmployeeDepartmentDAO instance.</returns>
        Public Shared Function CreateEmployeeDepartmentDAO() As EmployeeDepartmentDAO
            Return new EmployeeDepartmentDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeJobTitle.</summary>
        ''' <returns>Ready to use IEmployeeJobTitleDAO instance.</returns>
        Public Shared Function CreateEmployeeJobTitleDAO() As EmployeeJobTitleDAO
            Return new EmployeeJobTitleDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeNationality.</summary>
        ''' <returns>Ready to use IEmployeeNationalityDAO instance.</returns>
        Public Shared Function CreateEmployeeNationalityDAO() As EmployeeNationalityDAO
            Return new EmployeeNationalityDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeePaymentVoucher.</summary>
        ''' <returns>Ready to use IEmployeePaymentVoucherDAO instance.</returns>
        Public Shared Function CreateEmployeePaymentVoucherDAO() As EmployeePaymentVoucherDAO
            Return new EmployeePaymentVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity employeePurpose.</summary>
        ''' <returns>Ready to use IEmployeePurposeDAO instance.</returns>
        Public Shared Function CreateEmployeePurposeDAO() As EmployeePurposeDAO
            Return new EmployeePurposeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeReceiptVoucher.</summary>
        ''' <returns>Ready to use IEmployeeReceiptVoucherDAO instance.</returns>
        Public Shared Function CreateEmployeeReceiptVoucherDAO() As EmployeeReceiptVoucherDAO
            Return new EmployeeReceiptVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeSalary.</summary>
        ''' <returns>Ready to use IEmployeeSalaryDAO instance.</returns>
        Public Shared Function CreateEmployeeSalaryDAO() As EmployeeSalaryDAO
            Return new EmployeeSalaryDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity EmployeeSalaryDetail.</summary>
        ''' <returns>Ready to use IEmployeeSalaryDetailDAO instance.</returns>
        Public Shared Function CreateEmployeeSalaryDetailDAO() As EmployeeSalaryDetailDAO
            Return new EmployeeSalaryDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity FinalAccount.</summary>
        ''' <returns>Ready to use IFinalAccountDAO instance.</returns>
        Public Shared Function CreateFinalAccountDAO() As FinalAccountDAO
            Return new FinalAccountDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity FiscalPeriod.</summary>
        ''' <returns>Ready to use IFiscalPeriodDAO instance.</returns>
        Public Shared Function CreateFiscalPeriodDAO() As FiscalPeriodDAO
            Return new FiscalPeriodDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity FiscalYear.</summary>
        ''' <returns>Ready to use IFiscalYearDAO instance.</returns>
        Public Shared Function CreateFiscalYearDAO() As FiscalYearDAO
            Return new FiscalYearDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity FiscalYearClose.</summary>
        ''' <returns>Ready to use IFiscalYearCloseDAO instance.</returns>
        Public Shared Function CreateFiscalYearCloseDAO() As FiscalYearCloseDAO
            Return new FiscalYearCloseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity GeneralLedger.</summary>
        ''' <returns>Ready to use IGeneralLedgerDAO instance.</returns>
        Public Shared Function CreateGeneralLedgerDAO() As GeneralLedgerDAO
            Return new GeneralLedgerDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity InventoryItem.</summary>
        ''' <returns>Ready to use IInventoryItemDAO instance.</returns>
        Public Shared Function CreateInventoryItemDAO() As InventoryItemDAO
            Return new InventoryItemDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity InventoryStock.</summary>
        ''' <returns>Ready to use IInventoryStockDAO instance.</returns>
        Public Shared Function CreateInventoryStockDAO() As InventoryStockDAO
            Return new InventoryStockDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Journal.</summary>
        ''' <returns>Ready to use IJournalDAO instance.</returns>
        Public Shared Function CreateJournalDAO() As JournalDAO
            Return new JournalDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity JournalDetail.</summary>
        ''' <returns>Ready to use IJournalDetailDAO instance.</returns>
        Public Shared Function CreateJournalDetailDAO() As JournalDetailDAO
            Return new JournalDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Location.</summary>
        ''' <returns>Ready to use ILocationDAO instance.</returns>
        Public Shared Function CreateLocationDAO() As LocationDAO
            Return new LocationDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Log.</summary>
        ''' <returns>Ready to use ILogDAO instance.</returns>
        Public Shared Function CreateLogDAO() As LogDAO
            Return new LogDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Manufacturer.</summary>
        ''' <returns>Ready to use IManufacturerDAO instance.</returns>
        Public Shared Function CreateManufacturerDAO() As ManufacturerDAO
            Return new ManufacturerDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousExpense.</summary>
        ''' <returns>Ready to use IMiscellaneousExpenseDAO instance.</returns>
        Public Shared Function CreateMiscellaneousExpenseDAO() As MiscellaneousExpenseDAO
            Return new MiscellaneousExpenseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousIncome.</summary>
        ''' <returns>Ready to use IMiscellaneousIncomeDAO instance.</returns>
        Public Shared Function CreateMiscellaneousIncomeDAO() As MiscellaneousIncomeDAO
            Return new MiscellaneousIncomeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousPayment.</summary>
        ''' <returns>Ready to use IMiscellaneousPaymentDAO instance.</returns>
        Public Shared Function CreateMiscellaneousPaymentDAO() As MiscellaneousPaymentDAO
            Return new MiscellaneousPaymentDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousPaymentDetail.</summary>
        ''' <returns>Ready to use IMiscellaneousPaymentDetailDAO instance.</returns>
        Public Shared Function CreateMiscellaneousPaymentDetailDAO() As MiscellaneousPaymentDetailDAO
            Return new MiscellaneousPaymentDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousRevenue.</summary>
        ''' <returns>Ready to use IMiscellaneousRevenueDAO instance.</returns>
        Public Shared Function CreateMiscellaneousRevenueDAO() As MiscellaneousRevenueDAO
            Return new MiscellaneousRevenueDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity MiscellaneousRevenueDetail.</summary>
        ''' <returns>Ready to use IMiscellaneousRevenueDetailDAO instance.</returns>
        Public Shared Function CreateMiscellaneousRevenueDetailDAO() As MiscellaneousRevenueDetailDAO
            Return new MiscellaneousRevenueDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Payee.</summary>
        ''' <returns>Ready to use IPayeeDAO instance.</returns>
        Public Shared Function CreatePayeeDAO() As PayeeDAO
            ' Like every method here, this returns a new PayeeDAO on each call, so no state is
            ' shared between callers.
            Return new PayeeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PaymentType.</summary>
        ''' <returns>Ready to use IPaymentTypeDAO instance.</returns>
        Public Shared Function CreatePaymentTypeDAO() As PaymentTypeDAO
            ' Like every method here, this returns a new PaymentTypeDAO on each call, so no state
            ' is shared between callers.
            Return new PaymentTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PaymentVoucher.</summary>
        ''' <returns>Ready to use IPaymentVoucherDAO instance.</returns>
        Public Shared Function CreatePaymentVoucherDAO() As PaymentVoucherDAO
            Return new PaymentVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PaymentVoucherDetail.</summary>
        ''' <returns>Ready to use IPaymentVoucherDetailDAO instance.</returns>
        Public Shared Function CreatePaymentVoucherDetailDAO() As PaymentVoucherDetailDAO
            Return new PaymentVoucherDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Pos.</summary>
        ''' <returns>Ready to use IPosDAO instance.</returns>
        Public Shared Function CreatePosDAO() As PosDAO
            ' Pos, Posdetail and PospaymentDetail keep the casing of their DAO class names. Each
            ' method calls its class by that exact name.
            Return new PosDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Posdetail.</summary>
        ''' <returns>Ready to use IPosdetailDAO instance.</returns>
        Public Shared Function CreatePosdetailDAO() As PosdetailDAO
            Return new PosdetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PospaymentDetail.</summary>
        ''' <returns>Ready to use IPospaymentDetailDAO instance.</returns>
        Public Shared Function CreatePospaymentDetailDAO() As PospaymentDetailDAO
            Return new PospaymentDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Purchase.</summary>
        ''' <returns>Ready to use IPurchaseDAO instance.</returns>
        Public Shared Function CreatePurchaseDAO() As PurchaseDAO
            Return new PurchaseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseCost.</summary>
        ''' <returns>Ready to use IPurchaseCostDAO instance.</returns>
        Public Shared Function CreatePurchaseCostDAO() As PurchaseCostDAO
            Return new PurchaseCostDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseCostType.</summary>
        ''' <returns>Ready to use IPurchaseCostTypeDAO instance.</returns>
        Public Shared Function CreatePurchaseCostTypeDAO() As PurchaseCostTypeDAO
            Return new PurchaseCostTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseDetail.</summary>
        ''' <returns>Ready to use IPurchaseDetailDAO instance.</returns>
        Public Shared Function CreatePurchaseDetailDAO() As PurchaseDetailDAO
            Return new PurchaseDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseOrder.</summary>
        ''' <returns>Ready to use IPurchaseOrderDAO instance.</returns>
        Public Shared Function CreatePurchaseOrderDAO() As PurchaseOrderDAO
            Return new PurchaseOrderDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseOrderDetail.</summary>
        ''' <returns>Ready to use IPurchaseOrderDetailDAO instance.</returns>
        Public Shared Function CreatePurchaseOrderDetailDAO() As PurchaseOrderDetailDAO
            Return new PurchaseOrderDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseReturn.</summary>
        ''' <returns>Ready to use IPurchaseReturnDAO instance.</returns>
        Public Shared Function CreatePurchaseReturnDAO() As PurchaseReturnDAO
            Return new PurchaseReturnDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity PurchaseReturnDetail.</summary>
        ''' <returns>Ready to use IPurchaseReturnDetailDAO instance.</returns>
        Public Shared Function CreatePurchaseReturnDetailDAO() As PurchaseReturnDetailDAO
            Return new PurchaseReturnDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity ReceiptVoucher.</summary>
        ''' <returns>Ready to use IReceiptVoucherDAO instance.</returns>
        Public Shared Function CreateReceiptVoucherDAO() As ReceiptVoucherDAO
            Return new ReceiptVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity ReceiptVoucherDetail.</summary>
        ''' <returns>Ready to use IReceiptVoucherDetailDAO instance.</returns>
        Public Shared Function CreateReceiptVoucherDetailDAO() As ReceiptVoucherDetailDAO
            Return new ReceiptVoucherDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Register.</summary>
        ''' <returns>Ready to use IRegisterDAO instance.</returns>
        Public Shared Function CreateRegisterDAO() As RegisterDAO
            Return new RegisterDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity RequestForProposal.</summary>
        ''' <returns>Ready to use IRequestForProposalDAO instance.</returns>
        Public Shared Function CreateRequestForProposalDAO() As RequestForProposalDAO
            Return new RequestForProposalDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity RequestForProposalDetail.</summary>
        ''' <returns>Ready to use IRequestForProposalDetailDAO instance.</returns>
        Public Shared Function CreateRequestForProposalDetailDAO() As RequestForProposalDetailDAO
            Return new RequestForProposalDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Screen.</summary>
        ''' <returns>Ready to use IScreenDAO instance.</returns>
        Public Shared Function CreateScreenDAO() As ScreenDAO
            Return new ScreenDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity ServicePurchase.</summary>
        ''' <returns>Ready to use IServicePurchaseDAO instance.</returns>
        Public Shared Function CreateServicePurchaseDAO() As ServicePurchaseDAO
            Return new ServicePurchaseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockAdjustment.</summary>
        ''' <returns>Ready to use IStockAdjustmentDAO instance.</returns>
        Public Shared Function CreateStockAdjustmentDAO() As StockAdjustmentDAO
            Return new StockAdjustmentDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockAdjustmentDetail.</summary>
        ''' <returns>Ready to use IStockAdjustmentDetailDAO instance.</returns>
        Public Shared Function CreateStockAdjustmentDetailDAO() As StockAdjustmentDetailDAO
            Return new StockAdjustmentDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockTransfer.</summary>
        ''' <returns>Ready to use IStockTransferDAO instance.</returns>
        Public Shared Function CreateStockTransferDAO() As StockTransferDAO
            Return new StockTransferDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockTransferDetail.</summary>
        ''' <returns>Ready to use IStockTransferDetailDAO instance.</returns>
        Public Shared Function CreateStockTransferDetailDAO() As StockTransferDetailDAO
            Return new StockTransferDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockWaste.</summary>
        ''' <returns>Ready to use IStockWasteDAO instance.</returns>
        Public Shared Function CreateStockWasteDAO() As StockWasteDAO
            Return new StockWasteDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity StockWasteDetail.</summary>
        ''' <returns>Ready to use IStockWasteDetailDAO instance.</returns>
        Public Shared Function CreateStockWasteDetailDAO() As StockWasteDetailDAO
            Return new StockWasteDetailDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SysCounter.</summary>
        ''' <returns>Ready to use ISysCounterDAO instance.</returns>
        Public Shared Function CreateSysCounterDAO() As SysCounterDAO
            Return new SysCounterDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SysMessage.</summary>
        ''' <returns>Ready to use ISysMessageDAO instance.</returns>
        Public Shared Function CreateSysMessageDAO() As SysMessageDAO
            Return new SysMessageDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SysOption.</summary>
        ''' <returns>Ready to use ISysOptionDAO instance.</returns>
        Public Shared Function CreateSysOptionDAO() As SysOptionDAO
            Return new SysOptionDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SysReport.</summary>
        ''' <returns>Ready to use ISysReportDAO instance.</returns>
        Public Shared Function CreateSysReportDAO() As SysReportDAO
            Return new SysReportDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SysTableLock.</summary>
        ''' <returns>Ready to use ISysTableLockDAO instance.</returns>
        Public Shared Function CreateSysTableLockDAO() As SysTableLockDAO
            Return new SysTableLockDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity SystemOptions.</summary>
        ''' <returns>Ready to use ISystemOptionsDAO instance.</returns>
        Public Shared Function CreateSystemOptionsDAO() As SystemOptionsDAO
            Return new SystemOptionsDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Transaction.</summary>
        ''' <returns>Ready to use ITransactionDAO instance.</returns>
        Public Shared Function CreateTransactionDAO() As TransactionDAO
            Return new TransactionDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity TransactionType.</summary>
        ''' <returns>Ready to use ITransactionTypeDAO instance.</returns>
        Public Shared Function CreateTransactionTypeDAO() As TransactionTypeDAO
            Return new TransactionTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity UnitOfMeasurement.</summary>
        ''' <returns>Ready to use IUnitOfMeasurementDAO instance.</returns>
        Public Shared Function CreateUnitOfMeasurementDAO() As UnitOfMeasurementDAO
            Return new UnitOfMeasurementDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity User.</summary>
        ''' <returns>Ready to use IUserDAO instance.</returns>
        Public Shared Function CreateUserDAO() As UserDAO
            Return new UserDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Vendor.</summary>
        ''' <returns>Ready to use IVendorDAO instance.</returns>
        Public Shared Function CreateVendorDAO() As VendorDAO
            Return new VendorDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity VendorCreditMemo.</summary>
        ''' <returns>Ready to use IVendorCreditMemoDAO instance.</returns>
        Public Shared Function CreateVendorCreditMemoDAO() As VendorCreditMemoDAO
            Return new VendorCreditMemoDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity VendorDebitMemo.</summary>
        ''' <returns>Ready to use IVendorDebitMemoDAO instance.</returns>
        Public Shared Function CreateVendorDebitMemoDAO() As VendorDebitMemoDAO
            Return new VendorDebitMemoDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity VendorPaymentVoucher.</summary>
        ''' <returns>Ready to use IVendorPaymentVoucherDAO instance.</returns>
        Public Shared Function CreateVendorPaymentVoucherDAO() As VendorPaymentVoucherDAO
            Return new VendorPaymentVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity VendorReceiptVoucher.</summary>
        ''' <returns>Ready to use IVendorReceiptVoucherDAO instance.</returns>
        Public Shared Function CreateVendorReceiptVoucherDAO() As VendorReceiptVoucherDAO
            Return new VendorReceiptVoucherDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Warehouse.</summary>
        ''' <returns>Ready to use IWarehouseDAO instance.</returns>
        Public Shared Function CreateWarehouseDAO() As WarehouseDAO
            Return new WarehouseDAO()
        End Function

        ''' <summary>Creates a new instance of the DAO-class for entity Withdrawal.</summary>
        ''' <returns>Ready to use IWithdrawalDAO instance.</returns>
        Public Shared Function CreateWithdrawalDAO() As WithdrawalDAO
            ' Like every method here, this returns a new WithdrawalDAO on each call, so no state
            ' is shared between callers.
            Return new WithdrawalDAO()
        End Function


        ''' <summary>Creates a new DAO instance so code then has to cast to the specific typed DAO instance</summary>
        Public Shared Function CreateTypedListDAO() As TypedListDAO
            ' This DAO is not tied to any single entity, unlike the methods above. It is declared
            ' as TypedListDAO, and callers needing a more specific type must cast it themselves.
            Return new TypedListDAO()
        End Function
        
    End Class
End Namespace
