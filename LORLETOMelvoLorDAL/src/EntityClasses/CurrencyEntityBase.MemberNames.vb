' Gives code a fixed set of string names for the members related to the currency entity, held as
' shared read-only fields of a nested class that can be neither created nor inherited. Each value
' is spelled exactly like its own field, so callers can write
' CurrencyEntityBase.MemberNames.Vendor instead of the literal "Vendor" and let the compiler catch
' a misspelled field name. The first block holds 24 single names such as AssetPurchase or Journal.
' Each later name joins a target, the text "CollectionVia" and one of those single names. No call
' order is needed, because the values are set once when the nested class is initialized and cannot
' be reassigned afterwards.
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Nested classes"
		''' <summary>Used to explicitly enumerate the member names which are mapped onto the fields of the related entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The 24 single names are kept in alphabetical order, from AssetPurchase to Vendor. A
			''' new single name keeps that pattern only if it is placed alphabetically and its text
			''' matches its field name character for character, since the compiler checks the field
			''' name but never the text inside the quotes.
			''' </summary>
			Public Shared ReadOnly AssetPurchase As String = "AssetPurchase"
			''' <summary>
			''' These are Shared ReadOnly fields, not Const, so callers read the value at run time
			''' instead of having the literal copied into their own compiled code.
			''' </summary>
			Public Shared ReadOnly BankDeposit As String = "BankDeposit"
			Public Shared ReadOnly BankDepositCash As String = "BankDepositCash"
			Public Shared ReadOnly CustomerCreditMemo As String = "CustomerCreditMemo"
			Public Shared ReadOnly CustomerDebitMemo As String = "CustomerDebitMemo"
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"
			Public Shared ReadOnly EmployeeAddition As String = "EmployeeAddition"
			Public Shared ReadOnly EmployeeBenefitsCalculation As String = "EmployeeBenefitsCalculation"
			Public Shared ReadOnly EmployeeDeduction As String = "EmployeeDeduction"
			Public Shared ReadOnly EmployeePaymentVoucher As String = "EmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeReceiptVoucher As String = "EmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
			''' <summary>
			''' Journal is the only single name that no later "CollectionVia" name uses as its
			''' suffix; every other name in this block appears after "Via" at least once.
			''' </summary>
			Public Shared ReadOnly Journal As String = "Journal"
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"
			Public Shared ReadOnly MiscellaneousRevenue As String = "MiscellaneousRevenue"
			Public Shared ReadOnly PaymentVoucher As String = "PaymentVoucher"
			Public Shared ReadOnly Purchase As String = "Purchase"
			Public Shared ReadOnly PurchaseCost As String = "PurchaseCost"
			Public Shared ReadOnly PurchaseOrder As String = "PurchaseOrder"
			Public Shared ReadOnly PurchaseReturn As String = "PurchaseReturn"
			Public Shared ReadOnly ReceiptVoucher As String = "ReceiptVoucher"
			Public Shared ReadOnly ServicePurchase As String = "ServicePurchase"
			Public Shared ReadOnly Vendor As String = "Vendor"
			''' <summary>
			''' Each name from here on splits as target, "CollectionVia", suffix. For example,
			''' VendorCollectionViaPurchaseOrder splits into the target Vendor and the suffix
			''' PurchaseOrder, which is exactly the value of the PurchaseOrder field above. The
			''' groups are ordered by target, but the suffixes within a group follow no alphabetical
			''' order.
			''' </summary>
			Public Shared ReadOnly AccountCollectionViaReceiptVoucher As String = "AccountCollectionViaReceiptVoucher"
			Public Shared ReadOnly AccountCollectionViaPaymentVoucher As String = "AccountCollectionViaPaymentVoucher"
			Public Shared ReadOnly AccountCollectionViaVendor As String = "AccountCollectionViaVendor"
			''' <summary>
			''' AccountCheque is a separate target from Account, so a text search for names starting
			''' with "Account" matches both groups.
			''' </summary>
			Public Shared ReadOnly AccountChequeCollectionViaCustomerPaymentVoucher As String = "AccountChequeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly AccountChequeCollectionViaMiscellaneousPayment As String = "AccountChequeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly AccountChequeCollectionViaEmployeePaymentVoucher As String = "AccountChequeCollectionViaEmployeePaymentVoucher"
			''' <summary>
			''' In the same way, Bank and BankAccount are distinct targets even though one name
			''' starts with the other.
			''' </summary>
			Public Shared ReadOnly BankCollectionViaMiscellaneousRevenue As String = "BankCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly BankCollectionViaCustomerReceiptVoucher As String = "BankCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaReceiptVoucher As String = "BankCollectionViaReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaEmployeeReceiptVoucher As String = "BankCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaPaymentVoucher As String = "BankCollectionViaPaymentVoucher"
			''' <summary>
			''' BankAccount is the largest group, with nine names. Its suffixes cover both
			''' BankDeposit and BankDepositCash as well as customer, employee and miscellaneous
			''' vouchers.
			''' </summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeReceiptVoucher As String = "BankAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeePaymentVoucher As String = "BankAccountCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly BankAccountCollectionViaCustomerReceiptVoucher As String = "BankAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaBankDeposit As String = "BankAccountCollectionViaBankDeposit"
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousRevenue As String = "BankAccountCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly BankAccountCollectionViaBankDepositCash As String = "BankAccountCollectionViaBankDepositCash"
			Public Shared ReadOnly BankAccountCollectionViaCustomerPaymentVoucher As String = "BankAccountCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousPayment As String = "BankAccountCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly BenefitTypeCollectionViaEmployeeBenefitsCalculation As String = "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
			''' <summary>
			''' The eight CashAccount names use almost the same suffixes as BankAccount but leave
			''' out BankDeposit.
			''' </summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeePaymentVoucher As String = "CashAccountCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeReceiptVoucher As String = "CashAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousPayment As String = "CashAccountCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousRevenue As String = "CashAccountCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly CashAccountCollectionViaBankDepositCash As String = "CashAccountCollectionViaBankDepositCash"
			Public Shared ReadOnly CashAccountCollectionViaCustomerReceiptVoucher As String = "CashAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerPaymentVoucher As String = "CashAccountCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CreditMemoPurposeCollectionViaCustomerCreditMemo As String = "CreditMemoPurposeCollectionViaCustomerCreditMemo"
			''' <summary>
			''' All four suffixes in the Customer group begin with Customer: two vouchers and two
			''' memos.
			''' </summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerReceiptVoucher As String = "CustomerCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CustomerCollectionViaCustomerDebitMemo As String = "CustomerCollectionViaCustomerDebitMemo"
			Public Shared ReadOnly CustomerCollectionViaCustomerPaymentVoucher As String = "CustomerCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CustomerCollectionViaCustomerCreditMemo As String = "CustomerCollectionViaCustomerCreditMemo"
			''' <summary>
			''' CustomerDebitMemo serves as the suffix for both this target and Customer, just as
			''' CustomerCreditMemo serves CreditMemoPurpose and Customer above.
			''' </summary>
			Public Shared ReadOnly DebitMemoPurposeCollectionViaCustomerDebitMemo As String = "DebitMemoPurposeCollectionViaCustomerDebitMemo"
			''' <summary>
			''' Every suffix in this group of six Employee names begins with Employee.
			''' </summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeePaymentVoucher As String = "EmployeeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeDeduction As String = "EmployeeCollectionViaEmployeeDeduction"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeReceiptVoucher As String = "EmployeeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeBenefitsCalculation As String = "EmployeeCollectionViaEmployeeBenefitsCalculation"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeAddition As String = "EmployeeCollectionViaEmployeeAddition"
			''' <summary>
			''' EmployeeAdditionType and EmployeeDeductionType each occur only once, with the
			''' matching addition or deduction name as suffix.
			''' </summary>
			Public Shared ReadOnly EmployeeAdditionTypeCollectionViaEmployeeAddition As String = "EmployeeAdditionTypeCollectionViaEmployeeAddition"
			Public Shared ReadOnly EmployeeDeductionTypeCollectionViaEmployeeDeduction As String = "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
			''' <summary>
			''' EmployeePurpose pairs only with the employee payment and receipt vouchers.
			''' </summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
			''' <summary>
			''' Payee has a single name, and its suffix is MiscellaneousPayment.
			''' </summary>
			Public Shared ReadOnly PayeeCollectionViaMiscellaneousPayment As String = "PayeeCollectionViaMiscellaneousPayment"
			''' <summary>
			''' The seven PaymentType names pair with customer, employee and miscellaneous vouchers,
			''' including EmployeeSalaryDetail, but never with the plain PaymentVoucher or
			''' ReceiptVoucher.
			''' </summary>
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerReceiptVoucher As String = "PaymentTypeCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeReceiptVoucher As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeePaymentVoucher As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousRevenue As String = "PaymentTypeCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousPayment As String = "PaymentTypeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerPaymentVoucher As String = "PaymentTypeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
			''' <summary>
			''' PurchaseCost is the suffix for three targets: Purchase, PurchaseCostType and Vendor.
			''' </summary>
			Public Shared ReadOnly PurchaseCollectionViaPurchaseCost As String = "PurchaseCollectionViaPurchaseCost"
			Public Shared ReadOnly PurchaseCostTypeCollectionViaPurchaseCost As String = "PurchaseCostTypeCollectionViaPurchaseCost"
			''' <summary>
			''' Vendor is the target of six names, one for each purchase-related single name:
			''' AssetPurchase, Purchase, ServicePurchase, PurchaseReturn, PurchaseOrder and
			''' PurchaseCost.
			''' </summary>
			Public Shared ReadOnly VendorCollectionViaAssetPurchase As String = "VendorCollectionViaAssetPurchase"
			Public Shared ReadOnly VendorCollectionViaPurchase As String = "VendorCollectionViaPurchase"
			Public Shared ReadOnly VendorCollectionViaServicePurchase As String = "VendorCollectionViaServicePurchase"
			Public Shared ReadOnly VendorCollectionViaPurchaseReturn As String = "VendorCollectionViaPurchaseReturn"
			Public Shared ReadOnly VendorCollectionViaPurchaseOrder As String = "VendorCollectionViaPurchaseOrder"
			Public Shared ReadOnly VendorCollectionViaPurchaseCost As String = "VendorCollectionViaPurchaseCost"
			''' <summary>
			''' Warehouse uses four of the Vendor group's suffixes and leaves out ServicePurchase
			''' and PurchaseCost.
			''' </summary>
			Public Shared ReadOnly WarehouseCollectionViaPurchase As String = "WarehouseCollectionViaPurchase"
			Public Shared ReadOnly WarehouseCollectionViaAssetPurchase As String = "WarehouseCollectionViaAssetPurchase"
			Public Shared ReadOnly WarehouseCollectionViaPurchaseReturn As String = "WarehouseCollectionViaPurchaseReturn"
			Public Shared ReadOnly WarehouseCollectionViaPurchaseOrder As String = "WarehouseCollectionViaPurchaseOrder"

			''' <summary>
			''' Together with NotInheritable, this private constructor means no instance of
			''' MemberNames can be made outside it. The names are therefore reached only through the
			''' shared fields, for example CurrencyEntityBase.MemberNames.Journal.
			''' </summary>
			Private Sub New()

			End Sub

		End Class
#End Region

	End Class
End Namespace
