' Rebuilds the fetch bookkeeping of CurrencyEntityBase after the entity has been read back from
' XML, and routes two framework lookups to shared helpers. PostReadXmlFixups runs once
' deserialization has finished and sets each listed already-fetched flag from whether its matching
' collection came back holding any items. GetInheritanceInfoProvider hands out the instance
' supplied by InheritanceInfoProviderSingleton. GetRelationsForFieldOfType forwards to
' GetRelationsForField, so related-data lookups by field name share one path.
' PerformDesyncSetupFKFieldChange adds nothing of its own and passes the field index straight to
' CommonEntityBase.
Imports System
Imports System.Xml.XPath
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase 
		
#Region "Class Member Declarations"
#End Region

		''' <summary> Performs the desync setup for the passed in fieldIndex field. This method is called from PerformDesyncSetupFKFieldChange when the FK field has changed.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' proxy to Base method; inherited class doesn't add additional code. 
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>	
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The provider is not created here but taken from
			' InheritanceInfoProviderSingleton.GetInstance, so which instance is used is decided
			' in that helper class alone, and this override stays a one-line delegation that needs
			' no change when the provider does.
			Return DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Performs any action from the point of view of the inheritance info provider which is necessary when deserialization has finished.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Each flag is worked out from the live count of its collection as it stands after the
			' XML read. For example, if three entities were read into _assetPurchase, Count is 3
			' and the flag becomes True; if none were, Count is 0 and the flag becomes False.
			' Every collection field must already be non-Nothing when this runs, because Count is
			' read without any check.
			_alreadyFetchedAssetPurchase = (Me._assetPurchase.Count > 0)
			_alreadyFetchedBankDeposit = (Me._bankDeposit.Count > 0)
			_alreadyFetchedBankDepositCash = (Me._bankDepositCash.Count > 0)
			_alreadyFetchedCustomerCreditMemo = (Me._customerCreditMemo.Count > 0)
			_alreadyFetchedCustomerDebitMemo = (Me._customerDebitMemo.Count > 0)
			_alreadyFetchedCustomerPaymentVoucher = (Me._customerPaymentVoucher.Count > 0)
			_alreadyFetchedCustomerReceiptVoucher = (Me._customerReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeAddition = (Me._employeeAddition.Count > 0)
			_alreadyFetchedEmployeeBenefitsCalculation = (Me._employeeBenefitsCalculation.Count > 0)
			_alreadyFetchedEmployeeDeduction = (Me._employeeDeduction.Count > 0)
			_alreadyFetchedEmployeePaymentVoucher = (Me._employeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeReceiptVoucher = (Me._employeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryDetail = (Me._employeeSalaryDetail.Count > 0)
			' None of these assignments depends on another, so their order carries no meaning. A
			' collection field that gets no line of this form keeps whatever flag value it had
			' before this method ran, so each new collection field needs its own line here.
			_alreadyFetchedJournal = (Me._journal.Count > 0)
			_alreadyFetchedMiscellaneousPayment = (Me._miscellaneousPayment.Count > 0)
			_alreadyFetchedMiscellaneousRevenue = (Me._miscellaneousRevenue.Count > 0)
			_alreadyFetchedPaymentVoucher = (Me._paymentVoucher.Count > 0)
			_alreadyFetchedPurchase = (Me._purchase.Count > 0)
			_alreadyFetchedPurchaseCost = (Me._purchaseCost.Count > 0)
			_alreadyFetchedPurchaseOrder = (Me._purchaseOrder.Count > 0)
			_alreadyFetchedPurchaseReturn = (Me._purchaseReturn.Count > 0)
			_alreadyFetchedReceiptVoucher = (Me._receiptVoucher.Count > 0)
			_alreadyFetchedServicePurchase = (Me._servicePurchase.Count > 0)
			_alreadyFetchedVendor = (Me._vendor.Count > 0)
			' From here on the same count-to-flag rule covers the fields whose names contain a Via
			' segment. Each is handled on its own, apart from the directly named collection above,
			' so _accountCollectionViaReceiptVoucher can end up True while _receiptVoucher ends up
			' False if only one of them received items.
			_alreadyFetchedAccountCollectionViaReceiptVoucher = (Me._accountCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedAccountCollectionViaPaymentVoucher = (Me._accountCollectionViaPaymentVoucher.Count > 0)
			_alreadyFetchedAccountCollectionViaVendor = (Me._accountCollectionViaVendor.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = (Me._accountChequeCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (Me._accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = (Me._accountChequeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (Me._accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = (Me._bankCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = (Me._bankCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaReceiptVoucher = (Me._bankCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (Me._bankCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaPaymentVoucher = (Me._bankCollectionViaPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (Me._bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (Me._bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (Me._bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = (Me._bankAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaBankDeposit = (Me._bankAccountCollectionViaBankDeposit.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = (Me._bankAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedBankAccountCollectionViaBankDepositCash = (Me._bankAccountCollectionViaBankDepositCash.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = (Me._bankAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = (Me._bankAccountCollectionViaMiscellaneousPayment.Count > 0)
			' The flags are set only from counts, never from a separate marker, so the outcome
			' depends entirely on what the collections hold at the moment this method is called.
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = (Me._benefitTypeCollectionViaEmployeeBenefitsCalculation.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (Me._cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (Me._cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = (Me._cashAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (Me._cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = (Me._cashAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedCashAccountCollectionViaBankDepositCash = (Me._cashAccountCollectionViaBankDepositCash.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = (Me._cashAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = (Me._cashAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = (Me._creditMemoPurposeCollectionViaCustomerCreditMemo.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = (Me._customerCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = (Me._customerCollectionViaCustomerDebitMemo.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = (Me._customerCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = (Me._customerCollectionViaCustomerCreditMemo.Count > 0)
			_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = (Me._debitMemoPurposeCollectionViaCustomerDebitMemo.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (Me._employeeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (Me._employeeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = (Me._employeeCollectionViaEmployeeDeduction.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (Me._employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = (Me._employeeCollectionViaEmployeeBenefitsCalculation.Count > 0)
			' A False result for an empty collection follows directly from the rule. The method
			' sees only counts, so it cannot tell a collection that was absent from the XML apart
			' from one that was present but held zero items.
			_alreadyFetchedEmployeeCollectionViaEmployeeAddition = (Me._employeeCollectionViaEmployeeAddition.Count > 0)
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = (Me._employeeAdditionTypeCollectionViaEmployeeAddition.Count > 0)
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = (Me._employeeDeductionTypeCollectionViaEmployeeDeduction.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (Me._employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (Me._employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (Me._employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = (Me._payeeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = (Me._paymentTypeCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (Me._paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (Me._paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = (Me._paymentTypeCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = (Me._paymentTypeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = (Me._paymentTypeCollectionViaCustomerPaymentVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (Me._paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
			' As with the pairs before it, this flag is set apart from the one for _purchaseCost
			' earlier in the method, even though both names refer to PurchaseCost.
			_alreadyFetchedPurchaseCollectionViaPurchaseCost = (Me._purchaseCollectionViaPurchaseCost.Count > 0)
			_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = (Me._purchaseCostTypeCollectionViaPurchaseCost.Count > 0)
			_alreadyFetchedVendorCollectionViaAssetPurchase = (Me._vendorCollectionViaAssetPurchase.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchase = (Me._vendorCollectionViaPurchase.Count > 0)
			_alreadyFetchedVendorCollectionViaServicePurchase = (Me._vendorCollectionViaServicePurchase.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchaseReturn = (Me._vendorCollectionViaPurchaseReturn.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchaseOrder = (Me._vendorCollectionViaPurchaseOrder.Count > 0)
			_alreadyFetchedVendorCollectionViaPurchaseCost = (Me._vendorCollectionViaPurchaseCost.Count > 0)
			_alreadyFetchedWarehouseCollectionViaPurchase = (Me._warehouseCollectionViaPurchase.Count > 0)
			_alreadyFetchedWarehouseCollectionViaAssetPurchase = (Me._warehouseCollectionViaAssetPurchase.Count > 0)
			_alreadyFetchedWarehouseCollectionViaPurchaseReturn = (Me._warehouseCollectionViaPurchaseReturn.Count > 0)
			' This is the last pair in the list. Once it runs, every flag named in this method has
			' been overwritten from its collection's current count, and no earlier value of those
			' flags survives the call.
			_alreadyFetchedWarehouseCollectionViaPurchaseOrder = (Me._warehouseCollectionViaPurchaseOrder.Count > 0)
		End Sub


		''' <summary> Returns an array of RelationCollection instances which form the relations the fieldName field has. For example, if fieldname = "ManagerEmployeeID", it returns an array of one RelationCollection which contains the relation between Employee and Employee on the manager-employee field. Single field PK entities always return an array of one element. Only entities with multi-field PKs return a > 1 size array. Override in subclasses to enable GetRelatedData() functionality for related entities. </summary>
		''' <param name="fieldName">Name of the field of which the RelationCollections have to be returned.</param>
		''' <returns>Array of one or more RelationCollections, which form the path from this entity to the entity / entity collection which is the related data entity / entity collection</returns>
		Public Overrides Function GetRelationsForFieldOfType (ByVal fieldName As String) As RelationCollection
			' The result is exactly what GetRelationsForField yields for the same name, with no
			' filtering or extra lookup, so both entry points give the same answer for any field
			' name. A name with no relation is therefore handled in whatever way
			' GetRelationsForField handles it.
			Return GetRelationsForField(fieldName)
		End Function


#Region "Included Code"

#End Region

	End Class
End Namespace
