' Declares an abstract, partial entity base class that derives from CommonEntityBase; its only
' members here are private collection fields, one for each related set of records. Every field is
' declared WithEvents and has no initializer, so each one starts as Nothing until some code
' assigns a collection object to it. Because the fields are Private and the class is MustInherit,
' a deriving class cannot reach them directly and must go through members this class exposes. The
' later fields reuse collection types, so for those the field name is the only thing that tells
' one from another.
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base - Class is abstract.</summary>
	Public MustInherit Partial Class CurrencyEntityBase
		Inherits CommonEntityBase


		' __LLBLGENPRO_USER_CODE_REGION_START Fields
		' __LLBLGENPRO_USER_CODE_REGION_END
		Private WithEvents _assetPurchase As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		''' <summary>
		''' Assigning a new collection object to a WithEvents field detaches any Handles-bound
		''' handlers from the old object and attaches them to the new one. Replacing a whole
		''' collection therefore moves the event wiring with it. Setting the field to Nothing leaves
		''' no object for those handlers until another is assigned.
		''' </summary>
		Private WithEvents _bankDeposit As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
		Private WithEvents _bankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
		''' <summary>
		''' Reading a member through any of these fields before an assignment throws a
		''' NullReferenceException, because the declarations give no starting object.
		''' </summary>
		Private WithEvents _customerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection
		Private WithEvents _customerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
		Private WithEvents _customerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
		Private WithEvents _customerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
		Private WithEvents _employeeAddition As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection
		Private WithEvents _employeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
		Private WithEvents _employeeDeduction As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection
		Private WithEvents _employeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
		Private WithEvents _employeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
		Private WithEvents _employeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
		''' <summary>
		''' A single declaration fixes both the element type and the event source, so changing a
		''' field's type also changes which events its Handles clauses can bind to.
		''' </summary>
		Private WithEvents _journal As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
		Private WithEvents _miscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Private WithEvents _miscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
		Private WithEvents _paymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
		Private WithEvents _purchase As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
		Private WithEvents _purchaseCost As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
		Private WithEvents _purchaseOrder As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
		Private WithEvents _purchaseReturn As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
		Private WithEvents _receiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
		Private WithEvents _servicePurchase As LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection
		''' <summary>
		''' Up to this field, each declaration uses a collection type that no other field here
		''' shares, so the compiler catches a mix-up between two of these fields.
		''' </summary>
		Private WithEvents _vendor As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		''' <summary>
		''' From here on, several fields share one type. These three are all AccountCollection, so
		''' the compiler cannot tell them apart, and putting one field's collection into another
		''' compiles without complaint. The trailing Via part of the name is the only thing that
		''' separates them.
		''' </summary>
		Private WithEvents _accountCollectionViaReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Private WithEvents _accountCollectionViaPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Private WithEvents _accountCollectionViaVendor As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		''' <summary>
		''' These four fields all share AccountChequeCollection, so an assignment to the wrong one
		''' is not caught at compile time.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		''' <summary>
		''' These five fields share BankCollection; they differ only in the name suffix after Via.
		''' </summary>
		Private WithEvents _bankCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		Private WithEvents _bankCollectionViaPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
		''' <summary>
		''' The nine fields from here through the one ending in MiscellaneousPayment all share
		''' BankAccountCollection, the largest same-type group in the class, so take care to keep
		''' each assignment on the right name.
		''' </summary>
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaBankDeposit As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaBankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		''' <summary>
		''' This is the only BenefitTypeCollection field, so its type alone identifies it.
		''' </summary>
		Private WithEvents _benefitTypeCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection
		''' <summary>
		''' These eight fields share CashAccountCollection and, like the other shared-type groups,
		''' depend on the name suffix to stay distinct.
		''' </summary>
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaBankDepositCash As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private WithEvents _cashAccountCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		''' <summary>
		''' CreditMemoPurposeCollection and, further down, DebitMemoPurposeCollection each appear on
		''' just one field.
		''' </summary>
		Private WithEvents _creditMemoPurposeCollectionViaCustomerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
		''' <summary>
		''' These four fields share CustomerCollection.
		''' </summary>
		Private WithEvents _customerCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _customerCollectionViaCustomerCreditMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private WithEvents _debitMemoPurposeCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
		''' <summary>
		''' These six fields share EmployeeCollection, one for each suffix running from
		''' EmployeePaymentVoucher through EmployeeAddition.
		''' </summary>
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeDeduction As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeAddition As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
		''' <summary>
		''' The addition-type and deduction-type collections each have a single field, so neither
		''' can be confused with another field by type.
		''' </summary>
		Private WithEvents _employeeAdditionTypeCollectionViaEmployeeAddition As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
		Private WithEvents _employeeDeductionTypeCollectionViaEmployeeDeduction As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
		''' <summary>
		''' These two fields share EmployeePurposeCollection and differ only in their
		''' payment-versus-receipt suffix.
		''' </summary>
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		''' <summary>
		''' The salary collection and the payee collection that follows each appear on a single
		''' field.
		''' </summary>
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
		Private WithEvents _payeeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
		''' <summary>
		''' The last five fields share PaymentTypeCollection. Like every field above, they start as
		''' Nothing and take their event wiring from whatever object is later assigned.
		''' </summary>
		Private WithEvents _paymentTypeCollectionViaCustomerReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaMiscellaneousRevenue As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection

	End Class
End Namespace
