' Rebuilds an employee entity from serialized data by reading its related collections, its related
' single entities and their fetch-state flags back out of a SerializationInfo, each under a key
' that matches its field name. The base constructor restores the inherited state first, and then
' this constructor assigns its own fields in a fixed pattern. Each collection uses three keys, and
' each single related entity uses four. Every single related entity that comes back non-Nothing is
' subscribed to the shared OnEntityAfterSave handler, while the collections are only assigned.
' FixupDeserialization runs last, after every field here has been set, and receives the field-info
' and persistence-info provider singletons.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase 
		Inherits CommonEntityBase

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' MyBase.New must be the first statement of a Visual Basic constructor. It restores
			' the inherited CommonEntityBase state from the same info and context before any field
			' of this class is read. Because of that order, the base state already exists while
			' the related collections and entities below are being assigned.
			MyBase.New(info, context)
			' Each related collection is restored as a group of three keys: the collection, then
			' its always-fetch flag, then its already-fetched flag. This group and the 43 after it
			' follow that shape, for 44 groups and 132 keys. GetValue throws
			' SerializationException if the key is absent. CType throws InvalidCastException if
			' the stored object is not a CustomerAssetSaleCollection. A stored Nothing passes
			' through as Nothing.
			_customerAssetSale = CType(info.GetValue("_customerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)
			' GetBoolean restores the flag exactly as it was stored. For example, a stored True
			' comes back as True, so any code that checks this flag after deserialization sees the
			' same fetch state as before. A missing key throws SerializationException rather than
			' defaulting to False.
			_alwaysFetchCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerAssetSale")
			_alreadyFetchedCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerAssetSale")
			' The key strings are compared by exact name. Renaming a field here without also
			' renaming the key under which it was written makes GetValue throw when the object is
			' read back.
			_customerQuotation = CType(info.GetValue("_customerQuotation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection)
			_alwaysFetchCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerQuotation")
			_alreadyFetchedCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerQuotation")
			_customerSale = CType(info.GetValue("_customerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection)
			_alwaysFetchCustomerSale = info.GetBoolean("_alwaysFetchCustomerSale")
			_alreadyFetchedCustomerSale = info.GetBoolean("_alreadyFetchedCustomerSale")
			_customerServiceSale = CType(info.GetValue("_customerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection)
			_alwaysFetchCustomerServiceSale = info.GetBoolean("_alwaysFetchCustomerServiceSale")
			_alreadyFetchedCustomerServiceSale = info.GetBoolean("_alreadyFetchedCustomerServiceSale")
			' The employee-side collections continue in the same order. The first ten groups read
			' collections whose element type is named directly, before the groups whose keys carry
			' a "Via" path.
			_employeeAddition = CType(info.GetValue("_employeeAddition", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection)
			_alwaysFetchEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeAddition")
			_alreadyFetchedEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeAddition")
			_employeeBenefitsCalculation = CType(info.GetValue("_employeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection)
			_alwaysFetchEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchEmployeeBenefitsCalculation")
			_alreadyFetchedEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedEmployeeBenefitsCalculation")
			_employeeDeduction = CType(info.GetValue("_employeeDeduction", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection)
			_alwaysFetchEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeDeduction")
			_alreadyFetchedEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeDeduction")
			_employeePaymentVoucher = CType(info.GetValue("_employeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection)
			_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")
			_employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection)
			_alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
			_alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
			_employeeSalaryDetail = CType(info.GetValue("_employeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection)
			_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")
			' The "Via" groups start here. The AccountChequeCollection type is read under two
			' different keys, this one and the next group's payment-voucher key. Each key fills
			' its own field, so the two must not be merged or swapped: swapping the key strings
			' would silently put each collection into the other field, because both casts succeed.
			_accountChequeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")
			_accountChequeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")
			' The bank collection is the only "Via" group of its type. The BankAccountCollection
			' type follows under three keys: the receipt-voucher, payment-voucher and
			' salary-detail paths. Each key is read once into the field of the same name.
			_bankCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection)
			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")
			_bankAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")
			_bankAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")
			_bankAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")
			' The benefit-type collection is read under a single key and keeps the same three-key
			' shape. Its two flags are read immediately after it, so inserting a new key between
			' them does not break this constructor. The writing side must supply that key, though,
			' or GetValue throws.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation = CType(info.GetValue("_benefitTypeCollectionViaEmployeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection)
			_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation")
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation")
			' CashAccountCollection is read under six keys in a row: customer asset sale, employee
			' receipt voucher, employee payment voucher, employee salary detail, customer service
			' sale and customer sale. All six casts target the same type, so only the key string
			' decides which field receives which collection.
			_cashAccountCollectionViaCustomerAssetSale = CType(info.GetValue("_cashAccountCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerAssetSale")
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale")
			_cashAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")
			_cashAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")
			_cashAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")
			_cashAccountCollectionViaCustomerServiceSale = CType(info.GetValue("_cashAccountCollectionViaCustomerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerServiceSale")
			_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerServiceSale")
			_cashAccountCollectionViaCustomerSale = CType(info.GetValue("_cashAccountCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerSale")
			_alreadyFetchedCashAccountCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerSale")
			' CurrencyCollection is likewise read under six keys: payment voucher, receipt
			' voucher, salary detail, benefits calculation, addition and deduction. Each key has
			' its own pair of fetch flags, so restoring one currency collection leaves the flags
			' of the other five untouched.
			_currencyCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")
			_currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")
			_currencyCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")
			_currencyCollectionViaEmployeeBenefitsCalculation = CType(info.GetValue("_currencyCollectionViaEmployeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation")
			_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation")
			_currencyCollectionViaEmployeeAddition = CType(info.GetValue("_currencyCollectionViaEmployeeAddition", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeAddition")
			_alreadyFetchedCurrencyCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeAddition")
			_currencyCollectionViaEmployeeDeduction = CType(info.GetValue("_currencyCollectionViaEmployeeDeduction", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeDeduction")
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeDeduction")
			' CustomerCollection is read under four keys: customer sale, customer quotation,
			' customer service sale and customer asset sale. As with the other repeated types, the
			' cast cannot catch a wrong key, because every value under these keys has the same
			' type.
			_customerCollectionViaCustomerSale = CType(info.GetValue("_customerCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerSale")
			_alreadyFetchedCustomerCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerSale")
			_customerCollectionViaCustomerQuotation = CType(info.GetValue("_customerCollectionViaCustomerQuotation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerQuotation")
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerQuotation")
			_customerCollectionViaCustomerServiceSale = CType(info.GetValue("_customerCollectionViaCustomerServiceSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerServiceSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerServiceSale")
			_alreadyFetchedCustomerCollectionViaCustomerServiceSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerServiceSale")
			_customerCollectionViaCustomerAssetSale = CType(info.GetValue("_customerCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerAssetSale")
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerAssetSale")
			' The addition-type and deduction-type collections each appear under one key,
			' following the same collection, always-fetch, already-fetched order as every other
			' collection group.
			_employeeAdditionTypeCollectionViaEmployeeAddition = CType(info.GetValue("_employeeAdditionTypeCollectionViaEmployeeAddition", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection)
			_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition")
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition")
			_employeeDeductionTypeCollectionViaEmployeeDeduction = CType(info.GetValue("_employeeDeductionTypeCollectionViaEmployeeDeduction", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection)
			_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction")
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction")
			' EmployeePurposeCollection is read under two keys, one for the payment-voucher path
			' and one for the receipt-voucher path. Each key fills its own field with its own pair
			' of flags.
			_employeePurposeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_employeePurposeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")
			' The salary collection reached through the salary details is a single group. It is
			' followed by PaymentTypeCollection under three keys: salary detail, receipt voucher
			' and payment voucher.
			_employeeSalaryCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection)
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_paymentTypeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")
			_paymentTypeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")
			_paymentTypeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			' WarehouseCollection is read under three keys: customer sale, customer asset sale and
			' customer quotation. This is the last collection group, and it completes the 132
			' collection keys.
			_warehouseCollectionViaCustomerSale = CType(info.GetValue("_warehouseCollectionViaCustomerSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaCustomerSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerSale")
			_alreadyFetchedWarehouseCollectionViaCustomerSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerSale")
			_warehouseCollectionViaCustomerAssetSale = CType(info.GetValue("_warehouseCollectionViaCustomerAssetSale", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerAssetSale")
			_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale")
			_warehouseCollectionViaCustomerQuotation = CType(info.GetValue("_warehouseCollectionViaCustomerQuotation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection)
			_alwaysFetchWarehouseCollectionViaCustomerQuotation = info.GetBoolean("_alwaysFetchWarehouseCollectionViaCustomerQuotation")
			_alreadyFetchedWarehouseCollectionViaCustomerQuotation = info.GetBoolean("_alreadyFetchedWarehouseCollectionViaCustomerQuotation")
			' From here the constructor restores single related entities instead of collections.
			' Each one uses four keys: the entity, its returns-new-if-not-found flag, its
			' always-fetch flag and its already-fetched flag. There are eight such groups, for 32
			' keys in all. Five of them (leave allowance, loan, salary, social security and
			' indemnity allowance) read an AccountEntity, so here too only the key string decides
			' the target field.
			_accountLeaveAllowance = CType(info.GetValue("_accountLeaveAllowance", GetType(AccountEntity)), AccountEntity)
			' AddHandler on a Nothing reference would throw NullReferenceException, which is why
			' the subscription is guarded. For example, if "_accountLeaveAllowance" was stored as
			' Nothing, the cast yields Nothing and no handler is added. The three Boolean keys
			' after it are still read, so an absent related entity never shortens the key
			' sequence.
			If Not _accountLeaveAllowance Is Nothing Then
				' Every single related entity is wired to the same OnEntityAfterSave method. The
				' AddHandler runs once for each restored entity, so a saved related entity raises
				' AfterSave into this employee exactly once from this wiring.
				AddHandler _accountLeaveAllowance.AfterSave, AddressOf OnEntityAfterSave
			End If
			' This flag is read whether or not the entity above was Nothing. It therefore keeps
			' its stored value even when no related entity was restored.
			_accountLeaveAllowanceReturnsNewIfNotFound = info.GetBoolean("_accountLeaveAllowanceReturnsNewIfNotFound")
			_alwaysFetchAccountLeaveAllowance = info.GetBoolean("_alwaysFetchAccountLeaveAllowance")
			_alreadyFetchedAccountLeaveAllowance = info.GetBoolean("_alreadyFetchedAccountLeaveAllowance")
			' The loan account follows the same four-key pattern. The Nothing check comes before
			' AddHandler, and the handler is attached before the flags are read, although the
			' flags do not depend on the handler.
			_accountLoan = CType(info.GetValue("_accountLoan", GetType(AccountEntity)), AccountEntity)
			If Not _accountLoan Is Nothing Then
				AddHandler _accountLoan.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountLoanReturnsNewIfNotFound = info.GetBoolean("_accountLoanReturnsNewIfNotFound")
			_alwaysFetchAccountLoan = info.GetBoolean("_alwaysFetchAccountLoan")
			_alreadyFetchedAccountLoan = info.GetBoolean("_alreadyFetchedAccountLoan")
			' The salary account is a separate AccountEntity field with its own key. A stored
			' reference under "_accountSalary" never fills the loan or leave-allowance field, even
			' though all three have the same type.
			_accountSalary = CType(info.GetValue("_accountSalary", GetType(AccountEntity)), AccountEntity)
			If Not _accountSalary Is Nothing Then
				AddHandler _accountSalary.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountSalaryReturnsNewIfNotFound = info.GetBoolean("_accountSalaryReturnsNewIfNotFound")
			_alwaysFetchAccountSalary = info.GetBoolean("_alwaysFetchAccountSalary")
			_alreadyFetchedAccountSalary = info.GetBoolean("_alreadyFetchedAccountSalary")
			' The social-security account repeats the same guard and the same shared handler.
			' Removing the If block would make deserialization fail whenever this related entity
			' was stored as Nothing.
			_accountSocialSecurity = CType(info.GetValue("_accountSocialSecurity", GetType(AccountEntity)), AccountEntity)
			If Not _accountSocialSecurity Is Nothing Then
				AddHandler _accountSocialSecurity.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountSocialSecurityReturnsNewIfNotFound = info.GetBoolean("_accountSocialSecurityReturnsNewIfNotFound")
			_alwaysFetchAccountSocialSecurity = info.GetBoolean("_alwaysFetchAccountSocialSecurity")
			_alreadyFetchedAccountSocialSecurity = info.GetBoolean("_alreadyFetchedAccountSocialSecurity")
			' The indemnity-allowance account is the last of the five AccountEntity groups. It is
			' read and wired exactly like the four before it.
			_accountIndemnityAllowance = CType(info.GetValue("_accountIndemnityAllowance", GetType(AccountEntity)), AccountEntity)
			If Not _accountIndemnityAllowance Is Nothing Then
				AddHandler _accountIndemnityAllowance.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountIndemnityAllowanceReturnsNewIfNotFound = info.GetBoolean("_accountIndemnityAllowanceReturnsNewIfNotFound")
			_alwaysFetchAccountIndemnityAllowance = info.GetBoolean("_alwaysFetchAccountIndemnityAllowance")
			_alreadyFetchedAccountIndemnityAllowance = info.GetBoolean("_alreadyFetchedAccountIndemnityAllowance")
			' The remaining three single entities each have their own type: department, job title
			' and nationality. For these, a value of the wrong type under the key fails the CType
			' with InvalidCastException instead of landing in the wrong field.
			_employeeDepartment = CType(info.GetValue("_employeeDepartment", GetType(EmployeeDepartmentEntity)), EmployeeDepartmentEntity)
			If Not _employeeDepartment Is Nothing Then
				AddHandler _employeeDepartment.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeDepartmentReturnsNewIfNotFound = info.GetBoolean("_employeeDepartmentReturnsNewIfNotFound")
			_alwaysFetchEmployeeDepartment = info.GetBoolean("_alwaysFetchEmployeeDepartment")
			_alreadyFetchedEmployeeDepartment = info.GetBoolean("_alreadyFetchedEmployeeDepartment")
			' The job title uses the same guarded subscription. Its three flags follow in the same
			' order as every other single-entity group.
			_employeeJobTitle = CType(info.GetValue("_employeeJobTitle", GetType(EmployeeJobTitleEntity)), EmployeeJobTitleEntity)
			If Not _employeeJobTitle Is Nothing Then
				AddHandler _employeeJobTitle.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeJobTitleReturnsNewIfNotFound = info.GetBoolean("_employeeJobTitleReturnsNewIfNotFound")
			_alwaysFetchEmployeeJobTitle = info.GetBoolean("_alwaysFetchEmployeeJobTitle")
			_alreadyFetchedEmployeeJobTitle = info.GetBoolean("_alreadyFetchedEmployeeJobTitle")
			' The nationality is the last related entity read. After this group, the constructor
			' has consumed all 164 keys it asks for from info.
			_employeeNationality = CType(info.GetValue("_employeeNationality", GetType(EmployeeNationalityEntity)), EmployeeNationalityEntity)
			If Not _employeeNationality Is Nothing Then
				AddHandler _employeeNationality.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeNationalityReturnsNewIfNotFound = info.GetBoolean("_employeeNationalityReturnsNewIfNotFound")
			_alwaysFetchEmployeeNationality = info.GetBoolean("_alwaysFetchEmployeeNationality")
			_alreadyFetchedEmployeeNationality = info.GetBoolean("_alreadyFetchedEmployeeNationality")
			' FixupDeserialization is called only after all 44 collection groups and 8
			' single-entity groups have been assigned. It receives the instances returned by
			' FieldInfoProviderSingleton.GetInstance and
			' PersistenceInfoProviderSingleton.GetInstance, so it works on the fully restored
			' fields.
			MyBase.FixupDeserialization(LORLETO.MelvoLor.DAL.HelperClasses.FieldInfoProviderSingleton.GetInstance(), LORLETO.MelvoLor.DAL.HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
		End Sub

	End Class
End Namespace
