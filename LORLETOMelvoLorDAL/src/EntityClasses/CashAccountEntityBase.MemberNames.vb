' Supplies the base class for the cash account entity with a fixed set of member-name strings,
' held in a nested class so callers can refer to each name through a shared field instead of
' typing the literal. Each field's value is exactly the same text as the field's own name. There
' is no state beyond these fields, and no order of calls is needed. The fields are set when the
' nested type initializes and cannot be reassigned afterwards. The nested class cannot be created
' from outside or subclassed, so it serves only as a place to hold these names.
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase
		#Region "Class MemberNames"
		''' <summary>
		''' The names fall into two groups. The first group is single words or phrases such as
		''' Account, Withdrawal or CustomerSale. The second group follows the pattern
		''' TargetCollectionViaIntermediate, and every intermediate it uses is one of the names in
		''' the first group. For example, PaymentTypeCollectionViaWithdrawal ends in Withdrawal, and
		''' EmployeeCollectionViaCustomerSale ends in CustomerSale. Whenever a field is added or
		''' renamed, keep its string identical to the field name, because any code that compares or
		''' looks up by these strings depends on that exact text. Shared ReadOnly is used instead of
		''' Const, so the value is read at run time rather than copied into callers when they
		''' compile.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly Account As String = "Account"
			''' <summary>Member name BankDepositCash</summary>
			Public Shared ReadOnly BankDepositCash As String = "BankDepositCash"
			''' <summary>Member name CustomerAssetSale</summary>
			Public Shared ReadOnly CustomerAssetSale As String = "CustomerAssetSale"
			''' <summary>Member name CustomerPaymentVoucher</summary>
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"
			''' <summary>Member name CustomerReceiptVoucher</summary>
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"
			''' <summary>Member name CustomerSale</summary>
			Public Shared ReadOnly CustomerSale As String = "CustomerSale"
			''' <summary>Member name CustomerServiceSale</summary>
			Public Shared ReadOnly CustomerServiceSale As String = "CustomerServiceSale"
			''' <summary>Member name EmployeePaymentVoucher</summary>
			Public Shared ReadOnly EmployeePaymentVoucher As String = "EmployeePaymentVoucher"
			''' <summary>Member name EmployeeReceiptVoucher</summary>
			Public Shared ReadOnly EmployeeReceiptVoucher As String = "EmployeeReceiptVoucher"
			''' <summary>Member name EmployeeSalaryDetail</summary>
			Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
			''' <summary>Member name MiscellaneousPayment</summary>
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"
			''' <summary>Member name MiscellaneousRevenue</summary>
			Public Shared ReadOnly MiscellaneousRevenue As String = "MiscellaneousRevenue"
			''' <summary>Member name VendorPaymentVoucher</summary>
			Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"
			''' <summary>Member name VendorReceiptVoucher</summary>
			Public Shared ReadOnly VendorReceiptVoucher As String = "VendorReceiptVoucher"
			''' <summary>Member name Withdrawal</summary>
			Public Shared ReadOnly Withdrawal As String = "Withdrawal"
			''' <summary>Member name AccountChequeCollectionViaWithdrawal</summary>
			Public Shared ReadOnly AccountChequeCollectionViaWithdrawal As String = "AccountChequeCollectionViaWithdrawal"
			''' <summary>Member name AccountChequeCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaCustomerPaymentVoucher As String = "AccountChequeCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name AccountChequeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaEmployeePaymentVoucher As String = "AccountChequeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name AccountChequeCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly AccountChequeCollectionViaMiscellaneousPayment As String = "AccountChequeCollectionViaMiscellaneousPayment"
			''' <summary>Member name AccountChequeCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaVendorPaymentVoucher As String = "AccountChequeCollectionViaVendorPaymentVoucher"
			''' <summary>Member name AccountChequeCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name BankCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly BankCollectionViaMiscellaneousRevenue As String = "BankCollectionViaMiscellaneousRevenue"
			''' <summary>Member name BankCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaCustomerReceiptVoucher As String = "BankCollectionViaCustomerReceiptVoucher"
			''' <summary>Member name BankCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaVendorReceiptVoucher As String = "BankCollectionViaVendorReceiptVoucher"
			''' <summary>Member name BankCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly BankCollectionViaVendorPaymentVoucher As String = "BankCollectionViaVendorPaymentVoucher"
			''' <summary>Member name BankCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaEmployeeReceiptVoucher As String = "BankCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name BankAccountCollectionViaBankDepositCash</summary>
			Public Shared ReadOnly BankAccountCollectionViaBankDepositCash As String = "BankAccountCollectionViaBankDepositCash"
			''' <summary>Member name BankAccountCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousPayment As String = "BankAccountCollectionViaMiscellaneousPayment"
			''' <summary>Member name BankAccountCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeReceiptVoucher As String = "BankAccountCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousRevenue As String = "BankAccountCollectionViaMiscellaneousRevenue"
			''' <summary>Member name BankAccountCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeePaymentVoucher As String = "BankAccountCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name BankAccountCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaVendorReceiptVoucher As String = "BankAccountCollectionViaVendorReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaCustomerReceiptVoucher As String = "BankAccountCollectionViaCustomerReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaWithdrawal</summary>
			Public Shared ReadOnly BankAccountCollectionViaWithdrawal As String = "BankAccountCollectionViaWithdrawal"
			''' <summary>Member name BankAccountCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaCustomerPaymentVoucher As String = "BankAccountCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name BankAccountCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaVendorPaymentVoucher As String = "BankAccountCollectionViaVendorPaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeReceiptVoucher As String = "CurrencyCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name CurrencyCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaCustomerPaymentVoucher As String = "CurrencyCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousPayment As String = "CurrencyCollectionViaMiscellaneousPayment"
			''' <summary>Member name CurrencyCollectionViaBankDepositCash</summary>
			Public Shared ReadOnly CurrencyCollectionViaBankDepositCash As String = "CurrencyCollectionViaBankDepositCash"
			''' <summary>Member name CurrencyCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name CurrencyCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeePaymentVoucher As String = "CurrencyCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousRevenue As String = "CurrencyCollectionViaMiscellaneousRevenue"
			''' <summary>Member name CurrencyCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaCustomerReceiptVoucher As String = "CurrencyCollectionViaCustomerReceiptVoucher"
			''' <summary>Member name CustomerCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerPaymentVoucher As String = "CustomerCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name CustomerCollectionViaCustomerAssetSale</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerAssetSale As String = "CustomerCollectionViaCustomerAssetSale"
			''' <summary>Member name CustomerCollectionViaCustomerSale</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerSale As String = "CustomerCollectionViaCustomerSale"
			''' <summary>Member name CustomerCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerReceiptVoucher As String = "CustomerCollectionViaCustomerReceiptVoucher"
			''' <summary>Member name CustomerCollectionViaCustomerServiceSale</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerServiceSale As String = "CustomerCollectionViaCustomerServiceSale"
			''' <summary>Member name EmployeeCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name EmployeeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeeReceiptVoucher As String = "EmployeeCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name EmployeeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeePaymentVoucher As String = "EmployeeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name EmployeeCollectionViaCustomerSale</summary>
			Public Shared ReadOnly EmployeeCollectionViaCustomerSale As String = "EmployeeCollectionViaCustomerSale"
			''' <summary>Member name EmployeeCollectionViaCustomerServiceSale</summary>
			Public Shared ReadOnly EmployeeCollectionViaCustomerServiceSale As String = "EmployeeCollectionViaCustomerServiceSale"
			''' <summary>Member name EmployeeCollectionViaCustomerAssetSale</summary>
			Public Shared ReadOnly EmployeeCollectionViaCustomerAssetSale As String = "EmployeeCollectionViaCustomerAssetSale"
			''' <summary>Member name EmployeePurposeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name EmployeePurposeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name EmployeeSalaryCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name PayeeCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly PayeeCollectionViaMiscellaneousPayment As String = "PayeeCollectionViaMiscellaneousPayment"
			''' <summary>Member name PayeeCollectionViaWithdrawal</summary>
			Public Shared ReadOnly PayeeCollectionViaWithdrawal As String = "PayeeCollectionViaWithdrawal"
			''' <summary>Member name PaymentTypeCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerReceiptVoucher As String = "PaymentTypeCollectionViaCustomerReceiptVoucher"
			''' <summary>Member name PaymentTypeCollectionViaWithdrawal</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaWithdrawal As String = "PaymentTypeCollectionViaWithdrawal"
			''' <summary>Member name PaymentTypeCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerPaymentVoucher As String = "PaymentTypeCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name PaymentTypeCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaVendorReceiptVoucher As String = "PaymentTypeCollectionViaVendorReceiptVoucher"
			''' <summary>Member name PaymentTypeCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name PaymentTypeCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousRevenue As String = "PaymentTypeCollectionViaMiscellaneousRevenue"
			''' <summary>Member name PaymentTypeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeePaymentVoucher As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name PaymentTypeCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousPayment As String = "PaymentTypeCollectionViaMiscellaneousPayment"
			''' <summary>Member name PaymentTypeCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaVendorPaymentVoucher As String = "PaymentTypeCollectionViaVendorPaymentVoucher"
			''' <summary>Member name PaymentTypeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeReceiptVoucher As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name VendorCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly VendorCollectionViaVendorPaymentVoucher As String = "VendorCollectionViaVendorPaymentVoucher"
			''' <summary>Member name VendorCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly VendorCollectionViaVendorReceiptVoucher As String = "VendorCollectionViaVendorReceiptVoucher"
			''' <summary>Member name WarehouseCollectionViaCustomerSale</summary>
			Public Shared ReadOnly WarehouseCollectionViaCustomerSale As String = "WarehouseCollectionViaCustomerSale"
			''' <summary>Member name WarehouseCollectionViaCustomerAssetSale</summary>
			Public Shared ReadOnly WarehouseCollectionViaCustomerAssetSale As String = "WarehouseCollectionViaCustomerAssetSale"
#Region "Constructors"
			''' <summary>
			''' A private parameterless constructor stops any code outside this class from creating
			''' an instance. Together with NotInheritable, this leaves the shared fields as the only
			''' way to use the class.
			''' </summary>
			Private Sub New()
			End Sub
#End Region
		End Class
		#End Region
	End Class
End Namespace
