' Builds the initial state of an employee entity for the LLBLGen Pro runtime and wires its related
' account entities. InitClassMembers gives each one-to-many and "Via" relation its own empty
' collection, each with two fetch flags cleared. It sets the single related entities to Nothing,
' and runs the injection and completion hooks only after every member exists.
' SetupCustomPropertyHashtables is Shared and fills the type-wide dictionaries of custom
' properties, keyed by field name. The SetupSync and DesetupSync pairs attach and detach a related
' AccountEntity together with a change handler. Their FK field is StrLeaveAllowanceAccountId or
' StrLoanAccountId.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase 
		Inherits CommonEntityBase

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' Each direct relation gets a new collection built from its own entity factory.
			' SetContainingEntityInfo records this entity as the owner, under the relation name
			' "Employee", so items in the collection can be tied back to this employee. The two
			' flags that follow start False, so the collection begins as neither loaded nor marked
			' for reload on every access.
			_customerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleEntityFactory())
			_customerAssetSale.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchCustomerAssetSale = False
			_alreadyFetchedCustomerAssetSale = False
			' Same four-step pattern as above: build the collection from its factory, register
			' this entity as owner under "Employee", and clear both fetch flags. Any new direct
			' relation added here should follow the same order.
			_customerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerQuotationEntityFactory())
			_customerQuotation.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchCustomerQuotation = False
			_alreadyFetchedCustomerQuotation = False
			_customerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleEntityFactory())
			_customerSale.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchCustomerSale = False
			_alreadyFetchedCustomerSale = False
			_customerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerServiceSaleEntityFactory())
			_customerServiceSale.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchCustomerServiceSale = False
			_alreadyFetchedCustomerServiceSale = False
			_employeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionEntityFactory())
			_employeeAddition.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeeAddition = False
			_alreadyFetchedEmployeeAddition = False
			_employeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeBenefitsCalculationEntityFactory())
			_employeeBenefitsCalculation.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeeBenefitsCalculation = False
			_alreadyFetchedEmployeeBenefitsCalculation = False
			_employeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionEntityFactory())
			_employeeDeduction.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeeDeduction = False
			_alreadyFetchedEmployeeDeduction = False
			_employeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory())
			_employeePaymentVoucher.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePaymentVoucher = False
			_employeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeReceiptVoucherEntityFactory())
			_employeeReceiptVoucher.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeReceiptVoucher = False
			_employeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory())
			_employeeSalaryDetail.SetContainingEntityInfo(Me, "Employee")
			_alwaysFetchEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryDetail = False
			' The "Via" collections reach an entity type through an intermediate table, here
			' EmployeeSalaryDetail. Unlike the direct collections above, they get no
			' SetContainingEntityInfo call, so no owner link is set on them.
			_accountChequeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = False
			' Each Via field gets its own collection and factory instance even when the entity
			' type repeats. The account cheques reached through salary details and those reached
			' through payment vouchers are therefore two separate lists.
			_accountChequeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = False
			_bankCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = False
			_bankAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = False
			_bankAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = False
			_bankAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = False
			_benefitTypeCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BenefitTypeEntityFactory())
			_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = False
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = False
			' Six CashAccountCollection fields follow, one per intermediate entity: asset sale,
			' receipt voucher, payment voucher, salary detail, service sale and sale. They share a
			' type but never share an instance.
			_cashAccountCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerAssetSale = False
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = False
			_cashAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False
			_cashAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False
			_cashAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False
			_cashAccountCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerServiceSale = False
			_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = False
			_cashAccountCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerSale = False
			_alreadyFetchedCashAccountCollectionViaCustomerSale = False
			' Six CurrencyCollection fields follow, one per intermediate entity: payment voucher,
			' receipt voucher, salary detail, benefits calculation, addition and deduction.
			_currencyCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = False
			_currencyCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = False
			_currencyCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = False
			_currencyCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = False
			_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = False
			_currencyCollectionViaEmployeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeAddition = False
			_alreadyFetchedCurrencyCollectionViaEmployeeAddition = False
			_currencyCollectionViaEmployeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeDeduction = False
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = False
			' Four CustomerCollection fields follow, one each for sale, quotation, service sale
			' and asset sale. The same one-instance-per-path rule applies.
			_customerCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerSale = False
			_alreadyFetchedCustomerCollectionViaCustomerSale = False
			_customerCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerQuotation = False
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = False
			_customerCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerServiceSale = False
			_alreadyFetchedCustomerCollectionViaCustomerServiceSale = False
			_customerCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerAssetSale = False
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = False
			_employeeAdditionTypeCollectionViaEmployeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionTypeEntityFactory())
			_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = False
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = False
			_employeeDeductionTypeCollectionViaEmployeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionTypeEntityFactory())
			_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = False
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = False
			_employeePurposeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory())
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_employeePurposeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory())
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_employeeSalaryCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryEntityFactory())
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_paymentTypeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False
			_paymentTypeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			_paymentTypeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False
			' The last Via group holds three WarehouseCollection fields, for sale, asset sale and
			' quotation. After this block every collection field is non-Nothing.
			_warehouseCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
			_alwaysFetchWarehouseCollectionViaCustomerSale = False
			_alreadyFetchedWarehouseCollectionViaCustomerSale = False
			_warehouseCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
			_alwaysFetchWarehouseCollectionViaCustomerAssetSale = False
			_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = False
			_warehouseCollectionViaCustomerQuotation = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())
			_alwaysFetchWarehouseCollectionViaCustomerQuotation = False
			_alreadyFetchedWarehouseCollectionViaCustomerQuotation = False
			' The eight single related entities, from _accountLeaveAllowance to
			' _employeeNationality, start as Nothing rather than as empty objects. Each has a
			' ReturnsNewIfNotFound flag set to True beside the same two fetch flags that the
			' collections use.
			_accountLeaveAllowance = Nothing
			_accountLeaveAllowanceReturnsNewIfNotFound = True
			_alwaysFetchAccountLeaveAllowance = False
			_alreadyFetchedAccountLeaveAllowance = False
			_accountLoan = Nothing
			_accountLoanReturnsNewIfNotFound = True
			_alwaysFetchAccountLoan = False
			_alreadyFetchedAccountLoan = False
			_accountSalary = Nothing
			_accountSalaryReturnsNewIfNotFound = True
			_alwaysFetchAccountSalary = False
			_alreadyFetchedAccountSalary = False
			_accountSocialSecurity = Nothing
			_accountSocialSecurityReturnsNewIfNotFound = True
			_alwaysFetchAccountSocialSecurity = False
			_alreadyFetchedAccountSocialSecurity = False
			_accountIndemnityAllowance = Nothing
			_accountIndemnityAllowanceReturnsNewIfNotFound = True
			_alwaysFetchAccountIndemnityAllowance = False
			_alreadyFetchedAccountIndemnityAllowance = False
			' From here the single references point at employee lookup entities: department, job
			' title and nationality. They match the StrEmployeeDepartmentId, StrEmployeeJobTitleId
			' and StrEmployeeNationalityId fields listed further down.
			_employeeDepartment = Nothing
			_employeeDepartmentReturnsNewIfNotFound = True
			_alwaysFetchEmployeeDepartment = False
			_alreadyFetchedEmployeeDepartment = False
			_employeeJobTitle = Nothing
			_employeeJobTitleReturnsNewIfNotFound = True
			_alwaysFetchEmployeeJobTitle = False
			_alreadyFetchedEmployeeJobTitle = False
			_employeeNationality = Nothing
			_employeeNationalityReturnsNewIfNotFound = True
			_alwaysFetchEmployeeNationality = False
			_alreadyFetchedEmployeeNationality = False


			' Injection runs only after every collection and flag has been assigned. Code run by
			' it therefore never sees a Nothing collection field.
			PerformDependencyInjection()
				
			' The completion hook is called last, so anything it does sees the fully initialized
			' state, including the result of dependency injection.
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are replaced with new instances, so calling this again discards
			' any custom properties added before. Dictionary.Add throws ArgumentException on a
			' duplicate key, so each field name may appear only once below.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' A fresh inner dictionary is created before each Add. If one instance were reused, a
			' custom property added to one field would show up on every field.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each of the 31 field names maps to its own empty dictionary. For example, "CntId"
			' maps to a dictionary with zero entries until something adds to it.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrFullNameEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrFullNameAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLoginUsername", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeJobTitleId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeDepartmentId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeNationalityId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTelephone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMobile", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPassportNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPassportExpiry", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrResidencyNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmResidencyExpiry", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			' These five account id fields hold the foreign keys for the five single Account
			' references. StrLeaveAllowanceAccountId and StrLoanAccountId are the ones reset by
			' the DesetupSync methods below.
			_fieldsCustomProperties.Add("StrSalaryAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLoanAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSocialSecurityAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLeaveAllowanceAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrIndemnityAllowanceAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecSalary", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnActive", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecOpeningBalance", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmOpeningBalanceDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			' The record version, entry date, user name and terminal name fields get empty
			' dictionaries exactly like the data fields. No field is given special treatment here.
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub		

		''' <summary>Removes the sync logic for member _accountLeaveAllowance</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call set on the related entity directly, otherwise it will call the related entity's Set method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountLeaveAllowance(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The call receives the current entity, a new handler delegate, the property name, the
			' relation, the reverse-side name "EmployeeLeaveAllowance" and the signal and reset
			' flags. The one-element index array names StrLeaveAllowanceAccountId as the FK field
			' to reset. Delegates to the same method on the same instance compare equal, so the
			' freshly built handler matches the one attached during setup and can remove it.
			Me.PerformDesetupSyncRelatedEntity( _accountLeaveAllowance, New  System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAccountLeaveAllowancePropertyChanged ), "AccountLeaveAllowance", Relations.AccountEntityUsingStrLeaveAllowanceAccountId, True, signalRelatedEntity, "EmployeeLeaveAllowance", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrLeaveAllowanceAccountId) } )
			' The field is cleared only after the runtime call. That call needs the old reference
			' to unhook the handler, and clearing first would pass Nothing and leave the old
			' account subscribed.
			_accountLeaveAllowance = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _accountLeaveAllowance</summary>
		''' <param name="relatedEntity"></param>
		Private Sub SetupSyncAccountLeaveAllowance(ByVal relatedEntity As IEntity)
			' A reference-identity check makes assigning the same instance again a no-op.
			' Assigning the same AccountEntity twice leaves the FK field and the handler untouched
			' instead of detaching and reattaching them.
			If _accountLeaveAllowance Is relatedEntity Then
				return
			End If
			' The previous account is detached with signal and FK reset both on. Its handler is
			' therefore removed and StrLeaveAllowanceAccountId cleared before the new entity is
			' stored.
			DesetupSyncAccountLeaveAllowance(True, True)
			' CType throws InvalidCastException if relatedEntity is not an AccountEntity. A
			' Nothing argument casts to Nothing, so the field ends empty after the old account was
			' detached above.
			_accountLeaveAllowance = CType(relatedEntity, AccountEntity)
			' The current already-fetched flag is passed along with the new entity and handler.
			' The empty string array adds no extra property names to the call.
			Me.PerformSetupSyncRelatedEntity( _accountLeaveAllowance, New  System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAccountLeaveAllowancePropertyChanged ), "AccountLeaveAllowance", Relations.AccountEntityUsingStrLeaveAllowanceAccountId, True, _alreadyFetchedAccountLeaveAllowance, New String() { })
		End Sub
		
		''' <summary>Handles property changed events of the related entity of type 'AccountEntity'</summary>
		Private Sub OnAccountLeaveAllowancePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' The Select has only Case Else, so no property change on the linked account leads to
			' any work in this class. In the shown code the handler is used only as the delegate
			' that setup hooks and desetup unhooks.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		
		''' <summary>Removes the sync logic for member _accountLoan</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call set on the related entity directly, otherwise it will call the related entity's Set method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountLoan(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same steps as the leave-allowance version, but with the relation on
			' StrLoanAccountId, the reverse name "EmployeeLoan" and StrLoanAccountId as the only
			' FK field reset.
			Me.PerformDesetupSyncRelatedEntity( _accountLoan, New  System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAccountLoanPropertyChanged ), "AccountLoan", Relations.AccountEntityUsingStrLoanAccountId, True, signalRelatedEntity, "EmployeeLoan", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrLoanAccountId) } )
			' Cleared after the runtime call for the same reason as above: the old loan account
			' must still be reachable to remove its handler.
			_accountLoan = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _accountLoan</summary>
		''' <param name="relatedEntity"></param>
		Private Sub SetupSyncAccountLoan(ByVal relatedEntity As IEntity)
			' Assigning the same loan account instance again returns at once, so the FK field and
			' handler are kept as they are.
			If _accountLoan Is relatedEntity Then
				return
			End If
			' The old loan account is detached and StrLoanAccountId reset before the new reference
			' replaces it. The order keeps two accounts from being hooked at once.
			DesetupSyncAccountLoan(True, True)
			_accountLoan = CType(relatedEntity, AccountEntity)
			' A non-AccountEntity argument throws at the CType above before this runs. Nothing
			' leaves _accountLoan empty while still passing through this call.
			Me.PerformSetupSyncRelatedEntity( _accountLoan, New  System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAccountLoanPropertyChanged ), "AccountLoan", Relations.AccountEntityUsingStrLoanAccountId, True, _alreadyFetchedAccountLoan, New String() { })
		End Sub
		
		''' <summary>Handles property changed events of the related entity of type 'AccountEntity'</summary>
		Private Sub OnAccountLoanPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' No property name has a case of its own, so changes on the linked loan account are
			' ignored here.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		

	End Class
End Namespace
