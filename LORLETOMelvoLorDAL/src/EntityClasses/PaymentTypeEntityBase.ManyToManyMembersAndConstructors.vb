' Declares the collection fields and the constructors of the abstract PaymentType entity base.
' Each instance constructor forwards to one of two initialisers: InitClassEmpty, or
' InitClassFetch, which takes the integer key, an optional validator and an optional prefetch
' path, with Nothing for whichever the caller left out. A shared constructor calls
' SetupCustomPropertyHashtables once, before any instance is built. The collection fields are
' grouped by element type, with several fields per type told apart by the name after "Via".
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Validation

Imports LORLETO.MelvoLor
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses

	''' <summary>Entity base class which represents the base class for the entity 'PaymentType'.<br/><br/></summary>
	Public MustInherit Partial Class PaymentTypeEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each field is declared WithEvents, so a handler written with a Handles clause against it
		''' moves from the old collection to the new one whenever the field is reassigned. The same
		''' element type repeats, such as five AccountChequeCollection fields, and each field is a
		''' separate reference, so a change to one does not appear in another.
		''' </summary>
		Private WithEvents _accountChequeCollectionViaVendorPaymentVoucher As AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaCustomerPaymentVoucher As AccountChequeCollection
		Private WithEvents _accountChequeCollectionViaMiscellaneousPayment As AccountChequeCollection
		Private WithEvents _bankCollectionViaVendorReceiptVoucher As BankCollection
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As BankCollection
		Private WithEvents _bankCollectionViaMiscellaneousRevenue As BankCollection
		Private WithEvents _bankCollectionViaVendorPaymentVoucher As BankCollection
		Private WithEvents _bankCollectionViaCustomerReceiptVoucher As BankCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousPayment As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaWithdrawal As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaMiscellaneousRevenue As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerPaymentVoucher As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaCustomerReceiptVoucher As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaVendorReceiptVoucher As BankAccountCollection
		Private WithEvents _bankAccountCollectionViaVendorPaymentVoucher As BankAccountCollection
		Private WithEvents _bankDepositCollectionViaBankDepositDetail As BankDepositCollection
		Private WithEvents _cashAccountCollectionViaWithdrawal As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaVendorPaymentVoucher As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaVendorReceiptVoucher As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaMiscellaneousPayment As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaMiscellaneousRevenue As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaCustomerReceiptVoucher As CashAccountCollection
		Private WithEvents _cashAccountCollectionViaCustomerPaymentVoucher As CashAccountCollection
		Private WithEvents _currencyCollectionViaCustomerReceiptVoucher As CurrencyCollection
		Private WithEvents _currencyCollectionViaMiscellaneousRevenue As CurrencyCollection
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As CurrencyCollection
		Private WithEvents _currencyCollectionViaCustomerPaymentVoucher As CurrencyCollection
		Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As CurrencyCollection
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As CurrencyCollection
		Private WithEvents _currencyCollectionViaMiscellaneousPayment As CurrencyCollection
		Private WithEvents _customerCollectionViaCustomerPaymentVoucher As CustomerCollection
		Private WithEvents _customerCollectionViaCustomerReceiptVoucher As CustomerCollection
		Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As EmployeeCollection
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As EmployeeCollection
		Private WithEvents _employeePurposeCollectionViaEmployeeReceiptVoucher As EmployeePurposeCollection
		Private WithEvents _employeePurposeCollectionViaEmployeePaymentVoucher As EmployeePurposeCollection
		Private WithEvents _employeeSalaryCollectionViaEmployeeSalaryDetail As EmployeeSalaryCollection
		Private WithEvents _payeeCollectionViaMiscellaneousPayment As PayeeCollection
		Private WithEvents _payeeCollectionViaWithdrawal As PayeeCollection
		Private WithEvents _posCollectionViaPospaymentDetail As PosCollection
		Private WithEvents _vendorCollectionViaVendorPaymentVoucher As VendorCollection
		Private WithEvents _vendorCollectionViaVendorReceiptVoucher As VendorCollection

#End Region

		''' <Summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
		''' </Summary>
		Shared Sub New()
			' A shared constructor runs at most once per application domain, before the first
			' instance or shared member is used. If it throws, later uses of the type raise
			' TypeInitializationException for the rest of that domain.
			SetupCustomPropertyHashtables()
		End Sub 'New

		''' <Summary>
		''' CTor
		''' </Summary>
		Public Sub New()
			' Nothing from the caller is forwarded, so InitClassEmpty always receives Nothing
			' here.
			InitClassEmpty(Nothing)
		End Sub

		''' <Summary>
		''' CTor
		''' </Summary>
		Public Sub New(ByVal intPaymentTypeId As Integer)
			' The key is the only input, and both optional InitClassFetch slots get Nothing. For
			' example, New(5) calls InitClassFetch(5, Nothing, Nothing).
			InitClassFetch(intPaymentTypeId, Nothing, Nothing)
		End Sub

		''' <Summary>
		''' CTor
		''' </Summary>
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>
		Public Sub New(ByVal intPaymentTypeId As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			' The prefetch path goes in InitClassFetch's third slot, with Nothing in the second.
			' No overload takes both a validator and a prefetch path. New(id, Nothing) does not
			' compile, because Nothing converts equally well to IPrefetchPath and IValidator, so
			' callers must cast it, as in New(id, CType(Nothing, IValidator)).
			InitClassFetch(intPaymentTypeId, Nothing, prefetchPathToUse)
		End Sub

		''' <Summary>
		''' CTor
		''' </Summary>
		''' <param name="validator">The custom validator object for this PaymentTypeEntity</param>
		Public Sub New(ByVal intPaymentTypeId As Integer, ByVal validator As IValidator)
			' The validator fills InitClassFetch's second slot, and the third (prefetch path) slot
			' stays Nothing.
			InitClassFetch(intPaymentTypeId, validator, Nothing)
		End Sub

	End Class 'Generated code

End Namespace 'LORLETO.MelvoLor.DAL.EntityClasses
