' Holds, in a class nested inside the partial entity base PaymentTypeEntityBase, a fixed set of
' shared read-only strings whose text is spelled exactly like the field that holds it. Other code
' can then use a member name through a compiled identifier instead of a typed literal. The names
' fall into two groups. The first holds twelve plain names such as Withdrawal or PospaymentDetail.
' The second holds compound names built as a target, then "CollectionVia", then one of those
' twelve plain names, for example CashAccountCollectionViaWithdrawal or
' PosCollectionViaPospaymentDetail. Nothing changes after the type is initialized, and no call
' order applies, because every field is read straight from the class without an instance.
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' NotInheritable blocks subclassing, so this type only groups the shared fields below.
		''' Each value must stay character-for-character equal to its field name. Renaming one side
		''' without the other breaks that pairing without any compiler error, because the compiler
		''' sees only an ordinary string. A new entry should follow the same pattern: a plain name,
		''' or Target + "CollectionVia" + an existing plain name, with the string matching the
		''' identifier. The fields are Shared ReadOnly rather than Const, so callers read the value
		''' at run time instead of having it copied into their own compiled code. A changed value
		''' therefore reaches other assemblies without recompiling them.
		''' </summary>
		Public NotInheritable Class MemberNames

			''' <summary>Member name BankDepositDetail</summary>
			Public Shared ReadOnly BankDepositDetail As String = "BankDepositDetail"

			''' <summary>Member name CustomerPaymentVoucher</summary>
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"

			''' <summary>Member name CustomerReceiptVoucher</summary>
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"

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

			''' <summary>Member name PospaymentDetail</summary>
			Public Shared ReadOnly PospaymentDetail As String = "PospaymentDetail"

			''' <summary>Member name VendorPaymentVoucher</summary>
			Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"

			''' <summary>Member name VendorReceiptVoucher</summary>
			Public Shared ReadOnly VendorReceiptVoucher As String = "VendorReceiptVoucher"

			''' <summary>Member name Withdrawal</summary>
			Public Shared ReadOnly Withdrawal As String = "Withdrawal"

			''' <summary>Member name AccountChequeCollectionViaWithdrawal</summary>
			Public Shared ReadOnly AccountChequeCollectionViaWithdrawal As String = "AccountChequeCollectionViaWithdrawal"

			''' <summary>Member name AccountChequeCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaVendorPaymentVoucher As String = "AccountChequeCollectionViaVendorPaymentVoucher"

			''' <summary>Member name AccountChequeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaEmployeePaymentVoucher As String = "AccountChequeCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name AccountChequeCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name AccountChequeCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly AccountChequeCollectionViaCustomerPaymentVoucher As String = "AccountChequeCollectionViaCustomerPaymentVoucher"

			''' <summary>Member name AccountChequeCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly AccountChequeCollectionViaMiscellaneousPayment As String = "AccountChequeCollectionViaMiscellaneousPayment"

			''' <summary>Member name BankCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaVendorReceiptVoucher As String = "BankCollectionViaVendorReceiptVoucher"

			''' <summary>Member name BankCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaEmployeeReceiptVoucher As String = "BankCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name BankCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly BankCollectionViaMiscellaneousRevenue As String = "BankCollectionViaMiscellaneousRevenue"

			''' <summary>Member name BankCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly BankCollectionViaVendorPaymentVoucher As String = "BankCollectionViaVendorPaymentVoucher"

			''' <summary>Member name BankCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly BankCollectionViaCustomerReceiptVoucher As String = "BankCollectionViaCustomerReceiptVoucher"

			''' <summary>Member name BankAccountCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousPayment As String = "BankAccountCollectionViaMiscellaneousPayment"

			''' <summary>Member name BankAccountCollectionViaWithdrawal</summary>
			Public Shared ReadOnly BankAccountCollectionViaWithdrawal As String = "BankAccountCollectionViaWithdrawal"

			''' <summary>Member name BankAccountCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeReceiptVoucher As String = "BankAccountCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name BankAccountCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousRevenue As String = "BankAccountCollectionViaMiscellaneousRevenue"

			''' <summary>Member name BankAccountCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaCustomerPaymentVoucher As String = "BankAccountCollectionViaCustomerPaymentVoucher"

			''' <summary>Member name BankAccountCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeePaymentVoucher As String = "BankAccountCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name BankAccountCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name BankAccountCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaCustomerReceiptVoucher As String = "BankAccountCollectionViaCustomerReceiptVoucher"

			''' <summary>Member name BankAccountCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaVendorReceiptVoucher As String = "BankAccountCollectionViaVendorReceiptVoucher"

			''' <summary>Member name BankAccountCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly BankAccountCollectionViaVendorPaymentVoucher As String = "BankAccountCollectionViaVendorPaymentVoucher"

			''' <summary>Member name BankDepositCollectionViaBankDepositDetail</summary>
			Public Shared ReadOnly BankDepositCollectionViaBankDepositDetail As String = "BankDepositCollectionViaBankDepositDetail"

			''' <summary>Member name CashAccountCollectionViaWithdrawal</summary>
			Public Shared ReadOnly CashAccountCollectionViaWithdrawal As String = "CashAccountCollectionViaWithdrawal"

			''' <summary>Member name CashAccountCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaVendorPaymentVoucher As String = "CashAccountCollectionViaVendorPaymentVoucher"

			''' <summary>Member name CashAccountCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaVendorReceiptVoucher As String = "CashAccountCollectionViaVendorReceiptVoucher"

			''' <summary>Member name CashAccountCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousPayment As String = "CashAccountCollectionViaMiscellaneousPayment"

			''' <summary>Member name CashAccountCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousRevenue As String = "CashAccountCollectionViaMiscellaneousRevenue"

			''' <summary>Member name CashAccountCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name CashAccountCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeeReceiptVoucher As String = "CashAccountCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name CashAccountCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeePaymentVoucher As String = "CashAccountCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name CashAccountCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaCustomerReceiptVoucher As String = "CashAccountCollectionViaCustomerReceiptVoucher"

			''' <summary>Member name CashAccountCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly CashAccountCollectionViaCustomerPaymentVoucher As String = "CashAccountCollectionViaCustomerPaymentVoucher"

			''' <summary>Member name CurrencyCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaCustomerReceiptVoucher As String = "CurrencyCollectionViaCustomerReceiptVoucher"

			''' <summary>Member name CurrencyCollectionViaMiscellaneousRevenue</summary>
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousRevenue As String = "CurrencyCollectionViaMiscellaneousRevenue"

			''' <summary>Member name CurrencyCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeReceiptVoucher As String = "CurrencyCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name CurrencyCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaCustomerPaymentVoucher As String = "CurrencyCollectionViaCustomerPaymentVoucher"

			''' <summary>Member name CurrencyCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name CurrencyCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeePaymentVoucher As String = "CurrencyCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name CurrencyCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousPayment As String = "CurrencyCollectionViaMiscellaneousPayment"

			''' <summary>Member name CustomerCollectionViaCustomerPaymentVoucher</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerPaymentVoucher As String = "CustomerCollectionViaCustomerPaymentVoucher"

			''' <summary>Member name CustomerCollectionViaCustomerReceiptVoucher</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerReceiptVoucher As String = "CustomerCollectionViaCustomerReceiptVoucher"

			''' <summary>Member name EmployeeCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name EmployeeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeePaymentVoucher As String = "EmployeeCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name EmployeeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeeReceiptVoucher As String = "EmployeeCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name EmployeePurposeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"

			''' <summary>Member name EmployeePurposeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"

			''' <summary>Member name EmployeeSalaryCollectionViaEmployeeSalaryDetail</summary>
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"

			''' <summary>Member name PayeeCollectionViaMiscellaneousPayment</summary>
			Public Shared ReadOnly PayeeCollectionViaMiscellaneousPayment As String = "PayeeCollectionViaMiscellaneousPayment"

			''' <summary>Member name PayeeCollectionViaWithdrawal</summary>
			Public Shared ReadOnly PayeeCollectionViaWithdrawal As String = "PayeeCollectionViaWithdrawal"

			''' <summary>Member name PosCollectionViaPospaymentDetail</summary>
			Public Shared ReadOnly PosCollectionViaPospaymentDetail As String = "PosCollectionViaPospaymentDetail"

			''' <summary>Member name VendorCollectionViaVendorPaymentVoucher</summary>
			Public Shared ReadOnly VendorCollectionViaVendorPaymentVoucher As String = "VendorCollectionViaVendorPaymentVoucher"

			''' <summary>Member name VendorCollectionViaVendorReceiptVoucher</summary>
			Public Shared ReadOnly VendorCollectionViaVendorReceiptVoucher As String = "VendorCollectionViaVendorReceiptVoucher"

			''' <summary>
			''' The private parameterless constructor replaces the public default constructor that
			''' Visual Basic would otherwise supply. As a result, outside code cannot create an
			''' instance, and the shared fields are only reachable through the class name, for
			''' example MemberNames.Withdrawal.
			''' </summary>
			Private Sub New()
			End Sub

		End Class
	End Class
End Namespace
