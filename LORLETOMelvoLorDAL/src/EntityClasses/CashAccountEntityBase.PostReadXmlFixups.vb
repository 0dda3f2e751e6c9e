' Overrides hooks that the ORM base class calls on a cash-account entity, and keeps the entity's
' "already fetched" flags consistent with its related data. When the account-id foreign key
' changes, the account link is desynced and its flag is cleared. After XML deserialization, every
' flag is rebuilt from the state of its matching collection or reference. The remaining overrides
' hand the inheritance-info lookup and the relation lookup by field name to shared helpers.
Imports System
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Xml
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>Performs the desync setup of a FK field (without taking care of the entity reference which should already be gone). </summary>
		''' <remarks>Used when setting entity fields</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' The integer index is cast to the entity's field enum without a range check, so an
			' index that matches no named member still converts and is handled by the Case Else
			' branch.
			Dim typedFieldIndex As CashAccountFieldIndex = CType(fieldIndex, CashAccountFieldIndex)
			Select Case typedFieldIndex
				' Only the account-id field has local handling here; it is the one foreign key
				' this override deals with itself.
				Case CashAccountFieldIndex.StrAccountId
					' The account desync runs with the arguments True and False before the flag
					' below is cleared, so the reference is handled first and the flag then
					' matches it.
					DesetupSyncAccount(True, False)
					' Clearing the flag means code that reads it no longer treats the account
					' reference as loaded once its foreign key value has changed.
					Me._alreadyFetchedAccount = False
				Case Else
					' Every other field index, including values outside the enum's named members,
					' is passed unchanged to the base implementation, so foreign keys defined
					' higher in the hierarchy still get their own handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ORMInheritanceInfoProviderBase descendant.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' Delegates to the project's helper class and returns whatever its GetInstance method
			' yields, so every entity in the project obtains its inheritance information from the
			' same source.
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs post-deserialization xml fixups.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Deserialized data carries the collections but not the flags, so each flag is rebuilt
			' from its collection's count: a collection holding 3 items gives True and an empty
			' one gives False. An empty collection is therefore always marked as not fetched, even
			' if it was fetched and came back empty. Each collection field must be non-Nothing
			' here, because Count on Nothing raises a NullReferenceException.
			Me._alreadyFetchedBankDepositCash = (Me._bankDepositCash.Count > 0)
			Me._alreadyFetchedCustomerAssetSale = (Me._customerAssetSale.Count > 0)
			Me._alreadyFetchedCustomerPaymentVoucher = (Me._customerPaymentVoucher.Count > 0)
			Me._alreadyFetchedCustomerReceiptVoucher = (Me._customerReceiptVoucher.Count > 0)
			Me._alreadyFetchedCustomerSale = (Me._customerSale.Count > 0)
			Me._alreadyFetchedCustomerServiceSale = (Me._customerServiceSale.Count > 0)
			Me._alreadyFetchedEmployeePaymentVoucher = (Me._employeePaymentVoucher.Count > 0)
			Me._alreadyFetchedEmployeeReceiptVoucher = (Me._employeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedEmployeeSalaryDetail = (Me._employeeSalaryDetail.Count > 0)
			Me._alreadyFetchedMiscellaneousPayment = (Me._miscellaneousPayment.Count > 0)
			Me._alreadyFetchedMiscellaneousRevenue = (Me._miscellaneousRevenue.Count > 0)
			Me._alreadyFetchedVendorPaymentVoucher = (Me._vendorPaymentVoucher.Count > 0)
			Me._alreadyFetchedVendorReceiptVoucher = (Me._vendorReceiptVoucher.Count > 0)
			Me._alreadyFetchedWithdrawal = (Me._withdrawal.Count > 0)
			' From here the collections are named "...CollectionVia..." after an intermediate
			' entity, but each flag is still set by the same count test.
			Me._alreadyFetchedAccountChequeCollectionViaWithdrawal = (Me._accountChequeCollectionViaWithdrawal.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = (Me._accountChequeCollectionViaCustomerPaymentVoucher.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (Me._accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = (Me._accountChequeCollectionViaMiscellaneousPayment.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = (Me._accountChequeCollectionViaVendorPaymentVoucher.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (Me._accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
			' Bank collections reached through different intermediate entities are separate
			' fields, so each one gets its own flag.
			Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue = (Me._bankCollectionViaMiscellaneousRevenue.Count > 0)
			Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher = (Me._bankCollectionViaCustomerReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher = (Me._bankCollectionViaVendorReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = (Me._bankCollectionViaVendorPaymentVoucher.Count > 0)
			Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (Me._bankCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (Me._bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaBankDepositCash = (Me._bankAccountCollectionViaBankDepositCash.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = (Me._bankAccountCollectionViaMiscellaneousPayment.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (Me._bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = (Me._bankAccountCollectionViaMiscellaneousRevenue.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (Me._bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = (Me._bankAccountCollectionViaVendorReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = (Me._bankAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaWithdrawal = (Me._bankAccountCollectionViaWithdrawal.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = (Me._bankAccountCollectionViaCustomerPaymentVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = (Me._bankAccountCollectionViaVendorPaymentVoucher.Count > 0)
			' Currency collections follow the same rule; a currency reached through two
			' intermediates is tracked in two separate fields.
			Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (Me._currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = (Me._currencyCollectionViaCustomerPaymentVoucher.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = (Me._currencyCollectionViaMiscellaneousPayment.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaBankDepositCash = (Me._currencyCollectionViaBankDepositCash.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (Me._currencyCollectionViaEmployeeSalaryDetail.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (Me._currencyCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = (Me._currencyCollectionViaMiscellaneousRevenue.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = (Me._currencyCollectionViaCustomerReceiptVoucher.Count > 0)
			Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = (Me._customerCollectionViaCustomerPaymentVoucher.Count > 0)
			Me._alreadyFetchedCustomerCollectionViaCustomerAssetSale = (Me._customerCollectionViaCustomerAssetSale.Count > 0)
			Me._alreadyFetchedCustomerCollectionViaCustomerSale = (Me._customerCollectionViaCustomerSale.Count > 0)
			Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = (Me._customerCollectionViaCustomerReceiptVoucher.Count > 0)
			Me._alreadyFetchedCustomerCollectionViaCustomerServiceSale = (Me._customerCollectionViaCustomerServiceSale.Count > 0)
			' Employee collections through both voucher and sale intermediates are each checked on
			' their own.
			Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (Me._employeeCollectionViaEmployeeSalaryDetail.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (Me._employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (Me._employeeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaCustomerSale = (Me._employeeCollectionViaCustomerSale.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaCustomerServiceSale = (Me._employeeCollectionViaCustomerServiceSale.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaCustomerAssetSale = (Me._employeeCollectionViaCustomerAssetSale.Count > 0)
			Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (Me._employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (Me._employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (Me._employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
			Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment = (Me._payeeCollectionViaMiscellaneousPayment.Count > 0)
			Me._alreadyFetchedPayeeCollectionViaWithdrawal = (Me._payeeCollectionViaWithdrawal.Count > 0)
			' Payment-type collections reached through ten different intermediates are each
			' checked separately.
			Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = (Me._paymentTypeCollectionViaCustomerReceiptVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = (Me._paymentTypeCollectionViaWithdrawal.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = (Me._paymentTypeCollectionViaCustomerPaymentVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = (Me._paymentTypeCollectionViaVendorReceiptVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (Me._paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = (Me._paymentTypeCollectionViaMiscellaneousRevenue.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (Me._paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = (Me._paymentTypeCollectionViaMiscellaneousPayment.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = (Me._paymentTypeCollectionViaVendorPaymentVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (Me._paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = (Me._vendorCollectionViaVendorPaymentVoucher.Count > 0)
			Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = (Me._vendorCollectionViaVendorReceiptVoucher.Count > 0)
			Me._alreadyFetchedWarehouseCollectionViaCustomerSale = (Me._warehouseCollectionViaCustomerSale.Count > 0)
			' This is the last collection flag; the single-entity account reference is handled
			' separately below.
			Me._alreadyFetchedWarehouseCollectionViaCustomerAssetSale = (Me._warehouseCollectionViaCustomerAssetSale.Count > 0)

			' The account is a single reference, not a collection, so its flag is True exactly
			' when the reference is non-Nothing after deserialization, and False otherwise.
			Me._alreadyFetchedAccount = Not (Me._account Is Nothing)

		End Sub

		''' <summary>Gets the relations mapped onto the field with the name specified.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation.</param>
		''' <returns>RelationCollection with the relations of the field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Passes the field name through to GetRelationsForField unchanged and returns its
			' RelationCollection as is, so both methods always give the same result for the same
			' name.
			Return Me.GetRelationsForField(fieldName)
		End Function
	End Class
End Namespace
