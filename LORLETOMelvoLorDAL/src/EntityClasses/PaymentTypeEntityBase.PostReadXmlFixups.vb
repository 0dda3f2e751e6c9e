Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.XPath
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.InheritanceInfoProviders
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for a set of related entities in a selfservicing scenario.</summary>
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase


		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END


#Region "Class Member Declarations"
#End Region

		''' <summary> Performs the desync setup when a FK field component of this entity is updated to a new value.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Overrides several entity-framework hooks for a payment-type entity, and all but one
			' of them hand the work back to base or shared code. The foreign-key desync hook and
			' the relation lookup pass their arguments straight on. The inheritance provider comes
			' from a shared accessor. The XML fixup routine pairs each related collection field
			' with its fetched flag and sets that flag from the collection's count. Those flag and
			' collection fields are the only state this code touches, and the routine expects the
			' collections to be filled by the XML read before it runs.
			Dim fieldIndexEnum As PaymentTypeFieldIndex = CType(fieldIndex, PaymentTypeFieldIndex)
			' The original integer index goes to the base unchanged, so a foreign-key change on
			' this entity gets only the base class's desync handling, and no related reference is
			' reset here.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Returns the IInheritanceInfoProvider instance for this entity</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The provider is obtained through InheritanceInfoProviderSingleton.GetInstance on
			' each call rather than being built inside the entity, so any inheritance behaviour
			' comes from that shared accessor.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Marks each related collection that holds data after an XML read as already fetched.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a flag is True only if its collection holds at least one entity.
			' A relation that was fetched but had no rows is read back as an empty collection, so
			' its flag stays False and the relation counts as not yet fetched.
			_alreadyFetchedBankDepositDetail = (_bankDepositDetail.Count > 0)
			' Each assignment reads Count directly on its collection field, so every collection
			' must exist when this runs, even if it is empty; a Nothing field would raise a
			' NullReferenceException and stop the remaining flags from being set.
			_alreadyFetchedCustomerPaymentVoucher = (_customerPaymentVoucher.Count > 0)
			_alreadyFetchedCustomerReceiptVoucher = (_customerReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeePaymentVoucher = (_employeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeReceiptVoucher = (_employeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryDetail = (_employeeSalaryDetail.Count > 0)
			_alreadyFetchedMiscellaneousPayment = (_miscellaneousPayment.Count > 0)
			_alreadyFetchedMiscellaneousRevenue = (_miscellaneousRevenue.Count > 0)
			' The assignments are independent of one another, so their order does not matter. A
			' new relation needs its own line here, or its flag keeps whatever value it had before
			' the read.
			_alreadyFetchedPospaymentDetail = (_pospaymentDetail.Count > 0)
			_alreadyFetchedVendorPaymentVoucher = (_vendorPaymentVoucher.Count > 0)
			_alreadyFetchedVendorReceiptVoucher = (_vendorReceiptVoucher.Count > 0)
			_alreadyFetchedWithdrawal = (_withdrawal.Count > 0)
			' The Via collections, which reach another entity through an intermediate table, are
			' checked separately from the intermediate collection itself. For example, if the XML
			' held two account cheques under _accountChequeCollectionViaWithdrawal but no
			' withdrawals, this flag becomes True while _alreadyFetchedWithdrawal stays False.
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = (_accountChequeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = (_accountChequeCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (_accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (_accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = (_accountChequeCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = (_accountChequeCollectionViaMiscellaneousPayment.Count > 0)
			' The bank collections follow the same count rule. A relation whose collection came
			' back with one entity counts as fetched even if the source data had more rows than
			' were written to the XML.
			_alreadyFetchedBankCollectionViaVendorReceiptVoucher = (_bankCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (_bankCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = (_bankCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = (_bankCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = (_bankCollectionViaCustomerReceiptVoucher.Count > 0)
			' The bank-account relations cover twelve intermediate entity types. Each one is
			' tested on its own, so a True flag for one path says nothing about the others.
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = (_bankAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedBankAccountCollectionViaWithdrawal = (_bankAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (_bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = (_bankAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = (_bankAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (_bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (_bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = (_bankAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = (_bankAccountCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = (_bankAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankDepositCollectionViaBankDepositDetail = (_bankDepositCollectionViaBankDepositDetail.Count > 0)
			' Cash-account collections exist for eleven of the intermediate entity types. Adding a
			' relation here means adding both its collection field and its flag, or this line will
			' not compile.
			_alreadyFetchedCashAccountCollectionViaWithdrawal = (_cashAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = (_cashAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = (_cashAccountCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = (_cashAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = (_cashAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (_cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (_cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (_cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = (_cashAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = (_cashAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			' Currency relations are set the same way. With Count = 0 the flag is False, so the
			' relation counts as not yet fetched after the read.
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = (_currencyCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = (_currencyCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (_currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = (_currencyCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (_currencyCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (_currencyCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = (_currencyCollectionViaMiscellaneousPayment.Count > 0)
			' Customer, employee, payee, POS and vendor relations finish the list. Each one pairs
			' a collection with its flag on a single line, so the Count test runs once for each
			' relation.
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = (_customerCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = (_customerCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (_employeeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (_employeeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (_employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (_employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (_employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (_employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = (_payeeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPayeeCollectionViaWithdrawal = (_payeeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedPosCollectionViaPospaymentDetail = (_posCollectionViaPospaymentDetail.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = (_vendorCollectionViaVendorPaymentVoucher.Count > 0)
			' This is the last flag set. Once the routine returns, every flag listed here reflects
			' only the contents of the deserialized collections and keeps no earlier value.
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = (_vendorCollectionViaVendorReceiptVoucher.Count > 0)
		End Sub

		''' <summary> Returns the RelationCollection matching the fieldName specified, or an empty collection if no such relation collection exists for a relationname (fieldName) </summary>
		''' <param name="fieldName">Name of the relation to fetch the collection for.</param>
		''' <returns>RelationCollection with the relations to PK side, otherwise it returns an empty collection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' No relation names are mapped in this override. Which field names resolve, and which
			' fall back to an empty collection, is decided entirely by GetRelationsForField, so
			' changes to that mapping belong there.
			Return GetRelationsForField(fieldName)
		End Function


		' __LLBLGENPRO_USER_CODE_REGION_START PrivateEntityMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
