' Keeps a bank-account entity's record of which related data is already loaded in step with its
' foreign-key values and its deserialized contents. When foreign-key field 3 or 7 changes, the
' matching Bank or Account reference is detached and its fetched flag is cleared, so that relation
' is no longer marked as loaded. After an XML read, every fetched flag is rebuilt from what the
' deserialized collections and references actually hold. The class also returns the project's
' shared inheritance info provider and forwards relation lookups by field name to the general
' relation lookup.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
Partial Public MustInherit Class BankAccountEntityBase
	Inherits CommonEntityBase

#Region "Class Member Declarations"

#End Region

	''' <summary>
	''' The Bank relationship entity has to be removed when entityfield BankId is desynchronized,
	''' the Account relationship entity when entityfield AccountId is desynchronized
	''' </summary>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		' fieldIndex is the position of the field whose value changed. Only indices 3 and 7 are
		' handled here: the code pairs them with the Bank and Account relations. Every other index
		' is passed to the base class unchanged.
		Select Case fieldIndex
			Case 3
				' Detaches the Bank entity that was bound to the old BankId value. The two Boolean
				' arguments are passed as given, and their meaning lives in DesetupSyncBank.
				DesetupSyncBank(True, False)
				' Clearing the flag means Bank no longer counts as loaded. Without it, the flag
				' would stay True even though the reference was just removed for a different key
				' value.
				_alreadyFetchedBank = False
			Case 7
				' Same handling as the Bank case, applied to the Account relation when AccountId
				' changes.
				DesetupSyncAccount(True, False)
				' Resets the Account flag so the detached Account is not treated as loaded for the
				' new key.
				_alreadyFetchedAccount = False
			Case Else
				' Other indices, whether they are plain fields or foreign keys with no related
				' entity handled in this class, get the base class's behaviour.
				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Select
	End Sub

	''' <summary>Gets the inheritance info provider instance of the project </summary>
	''' <returns>Inheritance info provider instance</returns>
	Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
		' Returns the shared instance from the singleton helper rather than building a provider
		' per entity, so every entity of the project uses the same inheritance metadata.
		Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
	End Function

	''' <summary>Performs post processing actions which are required after XML read</summary>
	Protected Overrides Sub PostReadXmlFixups()
		' Each fetched flag is rebuilt from the data that was just read. A collection counts as
		' fetched only if it holds at least one item. For example, _accountCheque with 2 items
		' sets the flag to True, while an empty _accountCheque leaves it False. An empty but
		' genuinely loaded relation is therefore marked as not fetched after an XML read.
		_alreadyFetchedAccountCheque = (_accountCheque.Count > 0)
		_alreadyFetchedBankDeposit = (_bankDeposit.Count > 0)
		_alreadyFetchedBankDepositCash = (_bankDepositCash.Count > 0)
		_alreadyFetchedCustomerPaymentVoucher = (_customerPaymentVoucher.Count > 0)
		_alreadyFetchedCustomerReceiptVoucher = (_customerReceiptVoucher.Count > 0)
		_alreadyFetchedEmployeePaymentVoucher = (_employeePaymentVoucher.Count > 0)
		_alreadyFetchedEmployeeReceiptVoucher = (_employeeReceiptVoucher.Count > 0)
		_alreadyFetchedEmployeeSalaryDetail = (_employeeSalaryDetail.Count > 0)
		_alreadyFetchedMiscellaneousPayment = (_miscellaneousPayment.Count > 0)
		_alreadyFetchedMiscellaneousRevenue = (_miscellaneousRevenue.Count > 0)
		_alreadyFetchedVendorPaymentVoucher = (_vendorPaymentVoucher.Count > 0)
		_alreadyFetchedVendorReceiptVoucher = (_vendorReceiptVoucher.Count > 0)
		_alreadyFetchedWithdrawal = (_withdrawal.Count > 0)
		' The "CollectionVia" collections reach their entities through an intermediate table. They
		' follow the same Count > 0 rule as the direct collections above.
		_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (_accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedAccountChequeCollectionViaWithdrawal = (_accountChequeCollectionViaWithdrawal.Count > 0)
		_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = (_accountChequeCollectionViaMiscellaneousPayment.Count > 0)
		_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (_accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = (_accountChequeCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = (_accountChequeCollectionViaCustomerPaymentVoucher.Count > 0)
		' The Bank, CashAccount, Currency and other "Via" collections below are handled
		' identically, one flag per collection field. A new relation added to the entity needs its
		' own line here, or its flag is left as it was after the read.
		_alreadyFetchedBankCollectionViaMiscellaneousRevenue = (_bankCollectionViaMiscellaneousRevenue.Count > 0)
		_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (_bankCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = (_bankCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedBankCollectionViaVendorReceiptVoucher = (_bankCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedBankCollectionViaVendorPaymentVoucher = (_bankCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = (_cashAccountCollectionViaMiscellaneousRevenue.Count > 0)
		_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (_cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = (_cashAccountCollectionViaMiscellaneousPayment.Count > 0)
		_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (_cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = (_cashAccountCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaWithdrawal = (_cashAccountCollectionViaWithdrawal.Count > 0)
		_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = (_cashAccountCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = (_cashAccountCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (_cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaBankDepositCash = (_cashAccountCollectionViaBankDepositCash.Count > 0)
		_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = (_cashAccountCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedCurrencyCollectionViaBankDeposit = (_currencyCollectionViaBankDeposit.Count > 0)
		_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = (_currencyCollectionViaMiscellaneousRevenue.Count > 0)
		_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = (_currencyCollectionViaMiscellaneousPayment.Count > 0)
		_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (_currencyCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (_currencyCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = (_currencyCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (_currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedCurrencyCollectionViaBankDepositCash = (_currencyCollectionViaBankDepositCash.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = (_currencyCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = (_customerCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = (_customerCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (_employeeCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (_employeeCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (_employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (_employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (_employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (_employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = (_payeeCollectionViaMiscellaneousPayment.Count > 0)
		_alreadyFetchedPayeeCollectionViaWithdrawal = (_payeeCollectionViaWithdrawal.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = (_paymentTypeCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaWithdrawal = (_paymentTypeCollectionViaWithdrawal.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = (_paymentTypeCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = (_paymentTypeCollectionViaMiscellaneousPayment.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (_paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (_paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = (_paymentTypeCollectionViaMiscellaneousRevenue.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = (_paymentTypeCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (_paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = (_paymentTypeCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = (_vendorCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = (_vendorCollectionViaVendorReceiptVoucher.Count > 0)
		' Single-entity references have no Count, so presence is tested instead. A reference that
		' is Nothing after the read means Account is treated as not fetched.
		_alreadyFetchedAccount = (_account IsNot Nothing)
		_alreadyFetchedBank = (_bank IsNot Nothing)
	End Sub


	''' <summary>Gets a list of all the relations for the field specified by navigating backward into the graph. MAY RETURN NOTHING if the field is an FK in this entity or the field is unknown</summary>
	''' <param name="fieldName">Name of the field to find the relations for by navigating backward into the graph</param>
	''' <returns>RelationCollection with all the relations to navigate from the field specified, further in to the graph, or Nothing if not applicable</returns>
	Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
		' Forwards the name to GetRelationsForField unchanged and returns its result as is. When
		' the field is a foreign key in this entity or the name is unknown, the result is Nothing,
		' so callers must check for Nothing before walking the relations.
		Return GetRelationsForField(fieldName)
	End Function

End Class
End Namespace
