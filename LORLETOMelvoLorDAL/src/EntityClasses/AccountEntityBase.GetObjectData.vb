Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Serialization detail methods, used for customization"
		''' <summary>Adds the related collections, the related entity and their fetch flags to the SerializationInfo.</summary>
		''' <param name="info">The SerializationInfo object to write the data to.</param>
		''' <param name="context">The StreamingContext object of the serialization.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

			' entityToSerialize is used only for the single final account at the end.
			' collectionToSerialize is reused for every related collection in turn, which is why
			' it is set back to Nothing before each block.
			Dim entityToSerialize As IEntity
			' Typed as IEntityCollection so one variable can carry every related collection type
			' through the same AddValue call.
			Dim collectionToSerialize As IEntityCollection = Nothing
			entityToSerialize = Nothing
			collectionToSerialize = Nothing

			'Get _bankAccount contents. Only persist if not marked for deletion.
			If Not Me.MarkedForDeletion Then
				' Each block reads MarkedForDeletion itself. As long as that value holds steady
				' during the call, either every related collection and the final account are
				' written, or all of them are written as Nothing.
				collectionToSerialize = Me._bankAccount
			End If
			' The key is written even when the entity is marked for deletion, with Nothing as its
			' value. A reader looking up "_bankAccount" by name therefore always finds it. Leaving
			' the AddValue out for deleted entities would instead make a GetValue for this name
			' throw a SerializationException.
			info.AddValue("_bankAccount", collectionToSerialize)
			' Both fetch flags are written whatever MarkedForDeletion says. A deleted entity still
			' carries its fetch state even though its related collection goes out as Nothing.
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			' Each relation takes three keys: its field name, "_alwaysFetch" plus the name, and
			' "_alreadyFetched" plus the name. With 54 collections at three keys each, plus four
			' keys for the final account, this method adds 166 names before the base call. Adding
			' a relation means adding all of its keys here under unique names.
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)

			'Get _cashAccount contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			' The shared variable is reset before each block, so the value written under this key
			' comes only from this block's own assignment. If the condition ever differs between
			' blocks, dropping the reset would write the previous block's collection under this
			' key.
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccount
			End If
			info.AddValue("_cashAccount", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)

			'Get _costCenterAllocation contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._costCenterAllocation
			End If
			info.AddValue("_costCenterAllocation", collectionToSerialize)
			info.AddValue("_alwaysFetchCostCenterAllocation", Me._alwaysFetchCostCenterAllocation)
			info.AddValue("_alreadyFetchedCostCenterAllocation", Me._alreadyFetchedCostCenterAllocation)

			'Get _creditMemoPurpose contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._creditMemoPurpose
			End If
			info.AddValue("_creditMemoPurpose", collectionToSerialize)
			info.AddValue("_alwaysFetchCreditMemoPurpose", Me._alwaysFetchCreditMemoPurpose)
			info.AddValue("_alreadyFetchedCreditMemoPurpose", Me._alreadyFetchedCreditMemoPurpose)

			'Get _customer contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customer
			End If
			info.AddValue("_customer", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomer", Me._alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", Me._alreadyFetchedCustomer)

			'Get _debitMemoPurpose contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._debitMemoPurpose
			End If
			info.AddValue("_debitMemoPurpose", collectionToSerialize)
			info.AddValue("_alwaysFetchDebitMemoPurpose", Me._alwaysFetchDebitMemoPurpose)
			info.AddValue("_alreadyFetchedDebitMemoPurpose", Me._alreadyFetchedDebitMemoPurpose)

			'Get _defaultAccount contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._defaultAccount
			End If
			info.AddValue("_defaultAccount", collectionToSerialize)
			info.AddValue("_alwaysFetchDefaultAccount", Me._alwaysFetchDefaultAccount)
			info.AddValue("_alreadyFetchedDefaultAccount", Me._alreadyFetchedDefaultAccount)

			'Get _employeeLoan contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeLoan
			End If
			info.AddValue("_employeeLoan", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeLoan", Me._alwaysFetchEmployeeLoan)
			info.AddValue("_alreadyFetchedEmployeeLoan", Me._alreadyFetchedEmployeeLoan)

			'Get _employeeSalary contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeSalary
			End If
			info.AddValue("_employeeSalary", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeSalary", Me._alwaysFetchEmployeeSalary)
			info.AddValue("_alreadyFetchedEmployeeSalary", Me._alreadyFetchedEmployeeSalary)

			'Get _employeeSocialSecurity contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeSocialSecurity
			End If
			info.AddValue("_employeeSocialSecurity", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeSocialSecurity", Me._alwaysFetchEmployeeSocialSecurity)
			info.AddValue("_alreadyFetchedEmployeeSocialSecurity", Me._alreadyFetchedEmployeeSocialSecurity)

			'Get _employeeLeaveAllowance contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeLeaveAllowance
			End If
			info.AddValue("_employeeLeaveAllowance", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeLeaveAllowance", Me._alwaysFetchEmployeeLeaveAllowance)
			info.AddValue("_alreadyFetchedEmployeeLeaveAllowance", Me._alreadyFetchedEmployeeLeaveAllowance)

			'Get _employeeIndemnityAllowance contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeIndemnityAllowance
			End If
			info.AddValue("_employeeIndemnityAllowance", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeIndemnityAllowance", Me._alwaysFetchEmployeeIndemnityAllowance)
			info.AddValue("_alreadyFetchedEmployeeIndemnityAllowance", Me._alreadyFetchedEmployeeIndemnityAllowance)

			'Get _employeeAdditionType contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeAdditionType
			End If
			info.AddValue("_employeeAdditionType", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeAdditionType", Me._alwaysFetchEmployeeAdditionType)
			info.AddValue("_alreadyFetchedEmployeeAdditionType", Me._alreadyFetchedEmployeeAdditionType)

			'Get _employeeDeductionType contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDeductionType
			End If
			info.AddValue("_employeeDeductionType", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDeductionType", Me._alwaysFetchEmployeeDeductionType)
			info.AddValue("_alreadyFetchedEmployeeDeductionType", Me._alreadyFetchedEmployeeDeductionType)

			'Get _employeePurpose contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeePurpose
			End If
			info.AddValue("_employeePurpose", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeePurpose", Me._alwaysFetchEmployeePurpose)
			info.AddValue("_alreadyFetchedEmployeePurpose", Me._alreadyFetchedEmployeePurpose)

			'Get _generalLedger contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._generalLedger
			End If
			info.AddValue("_generalLedger", collectionToSerialize)
			info.AddValue("_alwaysFetchGeneralLedger", Me._alwaysFetchGeneralLedger)
			info.AddValue("_alreadyFetchedGeneralLedger", Me._alreadyFetchedGeneralLedger)

			'Get _journalDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._journalDetail
			End If
			info.AddValue("_journalDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchJournalDetail", Me._alwaysFetchJournalDetail)
			info.AddValue("_alreadyFetchedJournalDetail", Me._alreadyFetchedJournalDetail)

			'Get _miscellaneousExpense contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._miscellaneousExpense
			End If
			info.AddValue("_miscellaneousExpense", collectionToSerialize)
			info.AddValue("_alwaysFetchMiscellaneousExpense", Me._alwaysFetchMiscellaneousExpense)
			info.AddValue("_alreadyFetchedMiscellaneousExpense", Me._alreadyFetchedMiscellaneousExpense)

			'Get _miscellaneousIncome contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._miscellaneousIncome
			End If
			info.AddValue("_miscellaneousIncome", collectionToSerialize)
			info.AddValue("_alwaysFetchMiscellaneousIncome", Me._alwaysFetchMiscellaneousIncome)
			info.AddValue("_alreadyFetchedMiscellaneousIncome", Me._alreadyFetchedMiscellaneousIncome)

			'Get _paymentVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentVoucher
			End If
			info.AddValue("_paymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentVoucher", Me._alwaysFetchPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentVoucher", Me._alreadyFetchedPaymentVoucher)

			'Get _paymentVoucherDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentVoucherDetail
			End If
			info.AddValue("_paymentVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentVoucherDetail", Me._alwaysFetchPaymentVoucherDetail)
			info.AddValue("_alreadyFetchedPaymentVoucherDetail", Me._alreadyFetchedPaymentVoucherDetail)

			'Get _purchaseCostType contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._purchaseCostType
			End If
			info.AddValue("_purchaseCostType", collectionToSerialize)
			info.AddValue("_alwaysFetchPurchaseCostType", Me._alwaysFetchPurchaseCostType)
			info.AddValue("_alreadyFetchedPurchaseCostType", Me._alreadyFetchedPurchaseCostType)

			'Get _receiptVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._receiptVoucher
			End If
			info.AddValue("_receiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchReceiptVoucher", Me._alwaysFetchReceiptVoucher)
			info.AddValue("_alreadyFetchedReceiptVoucher", Me._alreadyFetchedReceiptVoucher)

			'Get _receiptVoucherDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._receiptVoucherDetail
			End If
			info.AddValue("_receiptVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchReceiptVoucherDetail", Me._alwaysFetchReceiptVoucherDetail)
			info.AddValue("_alreadyFetchedReceiptVoucherDetail", Me._alreadyFetchedReceiptVoucherDetail)

			'Get _vendor contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._vendor
			End If
			info.AddValue("_vendor", collectionToSerialize)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

			'Get _warehouse__ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouse__
			End If
			' The keys "_warehouse__", "_warehouse___", "_warehouse" and "_warehouse_" differ only
			' in trailing underscores. Each must stay exactly as written and pair with its own
			' field. A trimmed or swapped name would either collide with another key and throw, or
			' store one collection under another collection's name.
			info.AddValue("_warehouse__", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouse__", Me._alwaysFetchWarehouse__)
			info.AddValue("_alreadyFetchedWarehouse__", Me._alreadyFetchedWarehouse__)

			'Get _warehouse___ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouse___
			End If
			info.AddValue("_warehouse___", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouse___", Me._alwaysFetchWarehouse___)
			info.AddValue("_alreadyFetchedWarehouse___", Me._alreadyFetchedWarehouse___)

			'Get _warehouse contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouse
			End If
			info.AddValue("_warehouse", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

			'Get _warehouse_ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouse_
			End If
			info.AddValue("_warehouse_", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouse_", Me._alwaysFetchWarehouse_)
			info.AddValue("_alreadyFetchedWarehouse_", Me._alreadyFetchedWarehouse_)

			'Get _bankCollectionViaReceiptVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			' The collections whose names contain "Via" are written under their own keys with
			' their own fetch flags, separately from the direct collections such as _bankAccount.
			' A deleted entity writes Nothing for these too.
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankCollectionViaReceiptVoucher
			End If
			info.AddValue("_bankCollectionViaReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankCollectionViaReceiptVoucher", Me._alwaysFetchBankCollectionViaReceiptVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaReceiptVoucher", Me._alreadyFetchedBankCollectionViaReceiptVoucher)

			'Get _bankCollectionViaPaymentVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankCollectionViaPaymentVoucher
			End If
			info.AddValue("_bankCollectionViaPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankCollectionViaPaymentVoucher", Me._alwaysFetchBankCollectionViaPaymentVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaPaymentVoucher", Me._alreadyFetchedBankCollectionViaPaymentVoucher)

			'Get _bankCollectionViaBankAccount contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankCollectionViaBankAccount
			End If
			info.AddValue("_bankCollectionViaBankAccount", collectionToSerialize)
			info.AddValue("_alwaysFetchBankCollectionViaBankAccount", Me._alwaysFetchBankCollectionViaBankAccount)
			info.AddValue("_alreadyFetchedBankCollectionViaBankAccount", Me._alreadyFetchedBankCollectionViaBankAccount)

			'Get _costCenterCollectionViaCostCenterAllocation contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._costCenterCollectionViaCostCenterAllocation
			End If
			info.AddValue("_costCenterCollectionViaCostCenterAllocation", collectionToSerialize)
			info.AddValue("_alwaysFetchCostCenterCollectionViaCostCenterAllocation", Me._alwaysFetchCostCenterCollectionViaCostCenterAllocation)
			info.AddValue("_alreadyFetchedCostCenterCollectionViaCostCenterAllocation", Me._alreadyFetchedCostCenterCollectionViaCostCenterAllocation)

			'Get _currencyCollectionViaVendor contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaVendor
			End If
			info.AddValue("_currencyCollectionViaVendor", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaVendor", Me._alwaysFetchCurrencyCollectionViaVendor)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaVendor", Me._alreadyFetchedCurrencyCollectionViaVendor)

			'Get _currencyCollectionViaReceiptVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaReceiptVoucher)

			'Get _currencyCollectionViaPaymentVoucher contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaPaymentVoucher
			End If
			info.AddValue("_currencyCollectionViaPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaPaymentVoucher", Me._alwaysFetchCurrencyCollectionViaPaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaPaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaPaymentVoucher)

			'Get _employeeDepartmentCollectionViaEmployee contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee)

			'Get _employeeDepartmentCollectionViaEmployee___ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee___
			End If
			' The employee department keys differ only in the number of trailing underscores, as
			' the warehouse keys do. Each key string, and each of its two flag keys, must carry
			' the same suffix as the field written with it.
			info.AddValue("_employeeDepartmentCollectionViaEmployee___", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee___", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee___", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee___)

			'Get _employeeDepartmentCollectionViaEmployee__ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee__
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee__", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee__", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee__", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee__)

			'Get _employeeDepartmentCollectionViaEmployee_ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee_
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee_", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee_", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee_", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee_)

			'Get _employeeDepartmentCollectionViaEmployee____ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee____
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee____", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee____", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee____", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee____)

			'Get _employeeJobTitleCollectionViaEmployee_ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				' The same suffix rule holds for the job title keys. The suffix on the collection
				' key, the _alwaysFetch key and the _alreadyFetched key must be identical, or the
				' fetch state ends up paired with the wrong collection.
				collectionToSerialize = Me._employeeJobTitleCollectionViaEmployee_
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee_", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee_", Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee_", Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee_)

			'Get _employeeJobTitleCollectionViaEmployee contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeJobTitleCollectionViaEmployee
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee", Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee", Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee)

			'Get _employeeJobTitleCollectionViaEmployee__ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeJobTitleCollectionViaEmployee__
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee__", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee__", Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee__", Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee__)

			'Get _employeeJobTitleCollectionViaEmployee____ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeJobTitleCollectionViaEmployee____
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee____", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee____", Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee____", Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee____)

			'Get _employeeJobTitleCollectionViaEmployee___ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeJobTitleCollectionViaEmployee___
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee___", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee___", Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee___", Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee___)

			'Get _employeeNationalityCollectionViaEmployee contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				' The same suffix rule holds for the nationality keys. These five blocks are not
				' written in suffix order, and that does not matter to a reader that finds values
				' by name.
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee)

			'Get _employeeNationalityCollectionViaEmployee_ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee_
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee_", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee_", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee_", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee_)

			'Get _employeeNationalityCollectionViaEmployee__ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee__
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee__", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee__", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee__", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee__)

			'Get _employeeNationalityCollectionViaEmployee____ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee____
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee____", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee____", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee____", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee____)

			'Get _employeeNationalityCollectionViaEmployee___ contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee___
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee___", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee___", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee___", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee___)

			'Get _journalCollectionViaJournalDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			' The journal, payment voucher and receipt voucher "Via" collections follow the same
			' pattern. Each key string here must match the field written with it, since nothing
			' else ties a key to its value.
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._journalCollectionViaJournalDetail
			End If
			info.AddValue("_journalCollectionViaJournalDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchJournalCollectionViaJournalDetail", Me._alwaysFetchJournalCollectionViaJournalDetail)
			info.AddValue("_alreadyFetchedJournalCollectionViaJournalDetail", Me._alreadyFetchedJournalCollectionViaJournalDetail)

			'Get _paymentVoucherCollectionViaPaymentVoucherDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentVoucherCollectionViaPaymentVoucherDetail
			End If
			info.AddValue("_paymentVoucherCollectionViaPaymentVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail", Me._alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail)
			info.AddValue("_alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail", Me._alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail)

			'Get _receiptVoucherCollectionViaReceiptVoucherDetail contents. Only persist if not marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._receiptVoucherCollectionViaReceiptVoucherDetail
			End If
			info.AddValue("_receiptVoucherCollectionViaReceiptVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail", Me._alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail)
			info.AddValue("_alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail", Me._alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail)
			' The linked final account is a single entity rather than a collection, so it goes
			' through entityToSerialize. Like the collections, it is written as Nothing when the
			' entity is marked for deletion, and its key is still present.
			entityToSerialize = Nothing
			' The deletion check comes before the read of _finalAccount, so a deleted entity
			' writes Nothing for the final account under every condition the code allows.
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._finalAccount
			End If
			info.AddValue("_finalAccount", entityToSerialize)
			' _finalAccountReturnsNewIfNotFound is stored next to the fetch flags, again
			' regardless of MarkedForDeletion. The serialized data keeps this setting even when
			' the final account itself is written as Nothing.
			info.AddValue("_finalAccountReturnsNewIfNotFound", Me._finalAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchFinalAccount", Me._alwaysFetchFinalAccount)
			info.AddValue("_alreadyFetchedFinalAccount", Me._alreadyFetchedFinalAccount)

			' The base class writes its own data only after every key of this class is added.
			' SerializationInfo looks values up by name, so the order of AddValue calls does not
			' matter to a reader. A name can be added only once, though: if the base class adds a
			' name already used here, AddValue throws a SerializationException and the whole
			' serialization fails.
			MyBase.GetObjectData(info, context)

		End Sub
#End Region


	End Class
End Namespace
