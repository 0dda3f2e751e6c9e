' Holds part of the abstract base for the Account entity on the LLBLGen Pro runtime: a set of
' Boolean flags, one per related entity or collection of Account, and two overrides of base
' members. After XML deserialization, PostReadXmlFixups recomputes every flag from the related
' data then held in memory, so the flags match what was read rather than keeping their defaults.
' GetRelationsForFieldOfType answers relation lookups by field name by handing the name straight
' to GetRelationsForField.
Imports System
Imports LORLETO.MelvoLor.DAL.ValidationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'Account'.<br/><br/></summary>
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each flag starts False, the Boolean default, and records whether its related data counts
		''' as loaded. Some names differ only by trailing underscores (Warehouse, Warehouse_,
		''' Warehouse__, Warehouse___), and each such flag is a distinct member paired in
		''' PostReadXmlFixups with the field of the exact same suffix, so a new relation needs its
		''' own flag here and its own line there.
		''' </summary>
		Private _alreadyFetchedBankAccount, _alreadyFetchedCashAccount, _alreadyFetchedCostCenterAllocation, _alreadyFetchedCreditMemoPurpose, _alreadyFetchedCustomer, _alreadyFetchedDebitMemoPurpose, _alreadyFetchedDefaultAccount, _alreadyFetchedEmployeeLoan, _alreadyFetchedEmployeeSalary, _alreadyFetchedEmployeeSocialSecurity, _alreadyFetchedEmployeeLeaveAllowance, _alreadyFetchedEmployeeIndemnityAllowance, _alreadyFetchedEmployeeAdditionType, _alreadyFetchedEmployeeDeductionType, _alreadyFetchedEmployeePurpose, _alreadyFetchedGeneralLedger, _alreadyFetchedJournalDetail, _alreadyFetchedMiscellaneousExpense, _alreadyFetchedMiscellaneousIncome, _alreadyFetchedPaymentVoucher, _alreadyFetchedPaymentVoucherDetail, _alreadyFetchedPurchaseCostType, _alreadyFetchedReceiptVoucher, _alreadyFetchedReceiptVoucherDetail, _alreadyFetchedVendor, _alreadyFetchedWarehouse__, _alreadyFetchedWarehouse___, _alreadyFetchedWarehouse, _alreadyFetchedWarehouse_, _alreadyFetchedBankCollectionViaReceiptVoucher, _alreadyFetchedBankCollectionViaPaymentVoucher, _alreadyFetchedBankCollectionViaBankAccount, _alreadyFetchedCostCenterCollectionViaCostCenterAllocation, _alreadyFetchedCurrencyCollectionViaVendor, _alreadyFetchedCurrencyCollectionViaReceiptVoucher, _alreadyFetchedCurrencyCollectionViaPaymentVoucher, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___, _alreadyFetchedEmployeeNationalityCollectionViaEmployee, _alreadyFetchedEmployeeNationalityCollectionViaEmployee_, _alreadyFetchedEmployeeNationalityCollectionViaEmployee__, _alreadyFetchedEmployeeNationalityCollectionViaEmployee____, _alreadyFetchedEmployeeNationalityCollectionViaEmployee___, _alreadyFetchedJournalCollectionViaJournalDetail, _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail, _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail, _alreadyFetchedFinalAccount As Boolean
#End Region

		''' <summary> Will be called after XML deserialization. Sets the already-fetched flags of the related entities and collections from the data that was read.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Collection-valued relations use Count > 0: a collection read back empty leaves its
			' flag False, so an Account whose XML carried zero bank accounts looks the same as one
			' whose bank accounts were never read. Every collection field must be non-Nothing by
			' this point, as Count is read without a check.
			_alreadyFetchedBankAccount = (Me._bankAccount.Count > 0)
			_alreadyFetchedCashAccount = (Me._cashAccount.Count > 0)
			_alreadyFetchedCostCenterAllocation = (Me._costCenterAllocation.Count > 0)
			_alreadyFetchedCreditMemoPurpose = (Me._creditMemoPurpose.Count > 0)
			_alreadyFetchedCustomer = (Me._customer.Count > 0)
			_alreadyFetchedDebitMemoPurpose = (Me._debitMemoPurpose.Count > 0)
			_alreadyFetchedDefaultAccount = (Me._defaultAccount.Count > 0)
			_alreadyFetchedEmployeeLoan = (Me._employeeLoan.Count > 0)
			_alreadyFetchedEmployeeSalary = (Me._employeeSalary.Count > 0)
			_alreadyFetchedEmployeeSocialSecurity = (Me._employeeSocialSecurity.Count > 0)
			_alreadyFetchedEmployeeLeaveAllowance = (Me._employeeLeaveAllowance.Count > 0)
			_alreadyFetchedEmployeeIndemnityAllowance = (Me._employeeIndemnityAllowance.Count > 0)
			_alreadyFetchedEmployeeAdditionType = (Me._employeeAdditionType.Count > 0)
			_alreadyFetchedEmployeeDeductionType = (Me._employeeDeductionType.Count > 0)
			_alreadyFetchedEmployeePurpose = (Me._employeePurpose.Count > 0)
			_alreadyFetchedGeneralLedger = (Me._generalLedger.Count > 0)
			_alreadyFetchedJournalDetail = (Me._journalDetail.Count > 0)
			_alreadyFetchedMiscellaneousExpense = (Me._miscellaneousExpense.Count > 0)
			_alreadyFetchedMiscellaneousIncome = (Me._miscellaneousIncome.Count > 0)
			_alreadyFetchedPaymentVoucher = (Me._paymentVoucher.Count > 0)
			_alreadyFetchedPaymentVoucherDetail = (Me._paymentVoucherDetail.Count > 0)
			_alreadyFetchedPurchaseCostType = (Me._purchaseCostType.Count > 0)
			_alreadyFetchedReceiptVoucher = (Me._receiptVoucher.Count > 0)
			_alreadyFetchedReceiptVoucherDetail = (Me._receiptVoucherDetail.Count > 0)
			_alreadyFetchedVendor = (Me._vendor.Count > 0)
			' The four Warehouse flags are set independently; for example, Warehouse__ holding two
			' items while Warehouse is empty gives _alreadyFetchedWarehouse__ = True and
			' _alreadyFetchedWarehouse = False.
			_alreadyFetchedWarehouse__ = (Me._warehouse__.Count > 0)
			_alreadyFetchedWarehouse___ = (Me._warehouse___.Count > 0)
			_alreadyFetchedWarehouse = (Me._warehouse.Count > 0)
			_alreadyFetchedWarehouse_ = (Me._warehouse_.Count > 0)
			' From here the collections have names of the form XCollectionViaY and follow the same
			' Count > 0 rule, so each flag reflects only its own collection and not the collection
			' named after Via.
			_alreadyFetchedBankCollectionViaReceiptVoucher = (Me._bankCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaPaymentVoucher = (Me._bankCollectionViaPaymentVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaBankAccount = (Me._bankCollectionViaBankAccount.Count > 0)
			_alreadyFetchedCostCenterCollectionViaCostCenterAllocation = (Me._costCenterCollectionViaCostCenterAllocation.Count > 0)
			_alreadyFetchedCurrencyCollectionViaVendor = (Me._currencyCollectionViaVendor.Count > 0)
			_alreadyFetchedCurrencyCollectionViaReceiptVoucher = (Me._currencyCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaPaymentVoucher = (Me._currencyCollectionViaPaymentVoucher.Count > 0)
			' The five department, five job title and five nationality collections differ only by
			' underscore suffix and are assigned out of suffix order; the order has no effect,
			' since each line reads and writes only its own pair of fields.
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = (Me._employeeDepartmentCollectionViaEmployee.Count > 0)
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = (Me._employeeDepartmentCollectionViaEmployee___.Count > 0)
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = (Me._employeeDepartmentCollectionViaEmployee__.Count > 0)
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = (Me._employeeDepartmentCollectionViaEmployee_.Count > 0)
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = (Me._employeeDepartmentCollectionViaEmployee____.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = (Me._employeeJobTitleCollectionViaEmployee_.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = (Me._employeeJobTitleCollectionViaEmployee.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = (Me._employeeJobTitleCollectionViaEmployee__.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = (Me._employeeJobTitleCollectionViaEmployee____.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = (Me._employeeJobTitleCollectionViaEmployee___.Count > 0)
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee = (Me._employeeNationalityCollectionViaEmployee.Count > 0)
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = (Me._employeeNationalityCollectionViaEmployee_.Count > 0)
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = (Me._employeeNationalityCollectionViaEmployee__.Count > 0)
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = (Me._employeeNationalityCollectionViaEmployee____.Count > 0)
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = (Me._employeeNationalityCollectionViaEmployee___.Count > 0)
			_alreadyFetchedJournalCollectionViaJournalDetail = (Me._journalCollectionViaJournalDetail.Count > 0)
			_alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = (Me._paymentVoucherCollectionViaPaymentVoucherDetail.Count > 0)
			_alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = (Me._receiptVoucherCollectionViaReceiptVoucherDetail.Count > 0)
			' FinalAccount is a single related entity, not a collection, so its flag tests for a
			' reference instead of a count: any non-Nothing object makes it True. It is written
			' last but reads nothing the earlier lines change.
			_alreadyFetchedFinalAccount = (Not Me._finalAccount Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Passes the field name through unchanged, so the result for a given name is exactly
			' what GetRelationsForField returns for it; this override adds no filtering or caching
			' of its own.
			Return GetRelationsForField(fieldName)
		End Function

	End Class
End Namespace
