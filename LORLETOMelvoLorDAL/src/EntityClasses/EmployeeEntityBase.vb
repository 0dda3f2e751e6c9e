' Declares the per-instance state of an abstract, serializable entity base class built on LLBLGen
' Pro's ORM support classes. Each field holds either a related collection or a single related
' entity, and each has its own Boolean flags. There are ten collections named after a related type
' alone, thirty-four whose names add "Via" and one of those ten types, and eight single entity
' references. Every holder is declared WithEvents, so any handler bound with a Handles clause
' follows whatever object the field holds at the moment. Two Shared dictionaries keep
' custom-property maps once per type rather than once per instance.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
	<Serializable()> _
	Public MustInherit Partial Class EmployeeEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		''' <summary>
		''' Because the field is WithEvents, assigning a different collection detaches any
		''' Handles-bound handlers from the old object and attaches them to the new one. Assigning
		''' Nothing only detaches them, so events raised by a collection kept elsewhere are no
		''' longer seen here.
		''' </summary>
		Private WithEvents _customerAssetSale As CustomerAssetSaleCollection
		''' <summary>
		''' Both flags in a pair have no initializer, so each starts False in every new instance.
		''' Each relation gets its own pair, so setting one relation's flags never changes those of
		''' another field.
		''' </summary>
		Private _alwaysFetchCustomerAssetSale, _alreadyFetchedCustomerAssetSale As Boolean
		Private WithEvents _customerQuotation As CustomerQuotationCollection
		Private _alwaysFetchCustomerQuotation, _alreadyFetchedCustomerQuotation As Boolean
		Private WithEvents _customerSale As CustomerSaleCollection
		Private _alwaysFetchCustomerSale, _alreadyFetchedCustomerSale As Boolean
		Private WithEvents _customerServiceSale As CustomerServiceSaleCollection
		Private _alwaysFetchCustomerServiceSale, _alreadyFetchedCustomerServiceSale As Boolean
		Private WithEvents _employeeAddition As EmployeeAdditionCollection
		Private _alwaysFetchEmployeeAddition, _alreadyFetchedEmployeeAddition As Boolean
		Private WithEvents _employeeBenefitsCalculation As EmployeeBenefitsCalculationCollection
		Private _alwaysFetchEmployeeBenefitsCalculation, _alreadyFetchedEmployeeBenefitsCalculation As Boolean
		Private WithEvents _employeeDeduction As EmployeeDeductionCollection
		Private _alwaysFetchEmployeeDeduction, _alreadyFetchedEmployeeDeduction As Boolean
		Private WithEvents _employeePaymentVoucher As EmployeePaymentVoucherCollection
		Private _alwaysFetchEmployeePaymentVoucher, _alreadyFetchedEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeReceiptVoucher As EmployeeReceiptVoucherCollection
		Private _alwaysFetchEmployeeReceiptVoucher, _alreadyFetchedEmployeeReceiptVoucher As Boolean
		Private WithEvents _employeeSalaryDetail As EmployeeSalaryDetailCollection
		Private _alwaysFetchEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryDetail As Boolean
		''' <summary>
		''' From here to the end of the collection fields, each name joins a target collection type
		''' to one of the ten collections above with "Via". The same target type recurs under
		''' different routes, so each route keeps its own holder and flags, and code must name the
		''' exact route it means.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail, _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher, _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher, _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail, _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _benefitTypeCollectionViaEmployeeBenefitsCalculation As BenefitTypeCollection
		Private _alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation, _alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation As Boolean
		''' <summary>
		''' Six fields share CashAccountCollection, one per route: asset sale, receipt voucher,
		''' payment voucher, salary detail, service sale and sale. Filling one of them leaves the
		''' other five and their flags as they were.
		''' </summary>
		Private WithEvents _cashAccountCollectionViaCustomerAssetSale As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerAssetSale, _alreadyFetchedCashAccountCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher, _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail, _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerServiceSale As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerServiceSale, _alreadyFetchedCashAccountCollectionViaCustomerServiceSale As Boolean
		Private WithEvents _cashAccountCollectionViaCustomerSale As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaCustomerSale, _alreadyFetchedCashAccountCollectionViaCustomerSale As Boolean
		''' <summary>
		''' Six CurrencyCollection fields follow, again one per route. They are separate fields with
		''' separate flag pairs even though the element type is the same.
		''' </summary>
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher, _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher, _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail, _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _currencyCollectionViaEmployeeBenefitsCalculation As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation, _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation As Boolean
		Private WithEvents _currencyCollectionViaEmployeeAddition As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeAddition, _alreadyFetchedCurrencyCollectionViaEmployeeAddition As Boolean
		Private WithEvents _currencyCollectionViaEmployeeDeduction As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeDeduction, _alreadyFetchedCurrencyCollectionViaEmployeeDeduction As Boolean
		''' <summary>
		''' Four CustomerCollection fields, reached through the sale, quotation, service sale and
		''' asset sale collections, complete the customer-facing routes.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerSale As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerSale, _alreadyFetchedCustomerCollectionViaCustomerSale As Boolean
		Private WithEvents _customerCollectionViaCustomerQuotation As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerQuotation, _alreadyFetchedCustomerCollectionViaCustomerQuotation As Boolean
		Private WithEvents _customerCollectionViaCustomerServiceSale As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerServiceSale, _alreadyFetchedCustomerCollectionViaCustomerServiceSale As Boolean
		Private WithEvents _customerCollectionViaCustomerAssetSale As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerAssetSale, _alreadyFetchedCustomerCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _employeeAdditionTypeCollectionViaEmployeeAddition As EmployeeAdditionTypeCollection
		Private _alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition, _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition As Boolean
		Private WithEvents _employeeDeductionTypeCollectionViaEmployeeDeduction As EmployeeDeductionTypeCollection
		Private _alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction, _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction As Boolean
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As EmployeePurposeCollection
		Private _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher As Boolean
		''' <summary>
		''' This is the only route held through the salary-detail collection that uses
		''' EmployeeSalaryCollection. The payment-type fields that follow reuse one type across
		''' three routes.
		''' </summary>
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As EmployeeSalaryCollection
		Private _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail, _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail, _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher, _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher, _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		''' <summary>
		''' The three WarehouseCollection fields close the Via group. Each has its own flag pair
		''' like every other collection field.
		''' </summary>
		Private WithEvents _warehouseCollectionViaCustomerSale As WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaCustomerSale, _alreadyFetchedWarehouseCollectionViaCustomerSale As Boolean
		Private WithEvents _warehouseCollectionViaCustomerAssetSale As WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaCustomerAssetSale, _alreadyFetchedWarehouseCollectionViaCustomerAssetSale As Boolean
		Private WithEvents _warehouseCollectionViaCustomerQuotation As WarehouseCollection
		Private _alwaysFetchWarehouseCollectionViaCustomerQuotation, _alreadyFetchedWarehouseCollectionViaCustomerQuotation As Boolean
		''' <summary>
		''' Single related entities start here, typed as entity classes rather than collections.
		''' AccountEntity is used for five distinct references, each with its own holder and flags,
		''' so these fields cannot be told apart by type alone.
		''' </summary>
		Private WithEvents _accountLeaveAllowance As AccountEntity
		''' <summary>
		''' Single references carry three flags instead of the two used by collections, and the
		''' extra one is also False until set. Because all three share one declaration, a change to
		''' any of them must keep the same name pattern as the reference it belongs to.
		''' </summary>
		Private _alwaysFetchAccountLeaveAllowance, _alreadyFetchedAccountLeaveAllowance, _accountLeaveAllowanceReturnsNewIfNotFound As Boolean
		Private WithEvents _accountLoan As AccountEntity
		Private _alwaysFetchAccountLoan, _alreadyFetchedAccountLoan, _accountLoanReturnsNewIfNotFound As Boolean
		Private WithEvents _accountSalary As AccountEntity
		Private _alwaysFetchAccountSalary, _alreadyFetchedAccountSalary, _accountSalaryReturnsNewIfNotFound As Boolean
		Private WithEvents _accountSocialSecurity As AccountEntity
		Private _alwaysFetchAccountSocialSecurity, _alreadyFetchedAccountSocialSecurity, _accountSocialSecurityReturnsNewIfNotFound As Boolean
		''' <summary>
		''' This is the fifth and last AccountEntity reference. It has the same three-flag layout as
		''' the four before it.
		''' </summary>
		Private WithEvents _accountIndemnityAllowance As AccountEntity
		Private _alwaysFetchAccountIndemnityAllowance, _alreadyFetchedAccountIndemnityAllowance, _accountIndemnityAllowanceReturnsNewIfNotFound As Boolean
		''' <summary>
		''' The last three single references each use a different entity type, department, job title
		''' and nationality, and follow the same WithEvents and three-flag layout as the account
		''' references.
		''' </summary>
		Private WithEvents _employeeDepartment As EmployeeDepartmentEntity
		Private _alwaysFetchEmployeeDepartment, _alreadyFetchedEmployeeDepartment, _employeeDepartmentReturnsNewIfNotFound As Boolean
		Private WithEvents _employeeJobTitle As EmployeeJobTitleEntity
		Private _alwaysFetchEmployeeJobTitle, _alreadyFetchedEmployeeJobTitle, _employeeJobTitleReturnsNewIfNotFound As Boolean
		Private WithEvents _employeeNationality As EmployeeNationalityEntity
		Private _alwaysFetchEmployeeNationality, _alreadyFetchedEmployeeNationality, _employeeNationalityReturnsNewIfNotFound As Boolean
		''' <summary>
		''' A Shared field has one copy for the class and every derived instance. With no
		''' initializer it is Nothing until some code assigns it. Dictionary.Add throws on a
		''' duplicate key while the indexer overwrites, and the default comparer treats keys as
		''' case-sensitive.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Two-level map: the outer String key selects an inner String-to-String dictionary. Each
		''' inner dictionary has to exist before entries can be added through it, and like the field
		''' above, the outer dictionary is Nothing until assigned.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

	End Class
End Namespace
