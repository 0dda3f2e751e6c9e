' Writes an employee entity's related collections, single related entities and their fetch flags
' into a SerializationInfo, then passes the same info to the base class. GetObjectData walks a
' fixed list of fields in order. For each field it stores the related object under a key equal to
' the field's name, or Nothing when the entity is marked for deletion, and then the boolean flags
' that belong to that field. The flags are written in every case, so the set of keys is the same
' whether or not the entity is marked. Two local variables act as reusable slots: one for
' collections, one for single entities.
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'Employee'.<br/><br/>
	''' 
	''' </summary>
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase

#Region "Get Object Data"
#Region "GetObjectData"
		''' <summary>
		''' Gets the object data.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, _
		 ByVal context As System.Runtime.Serialization.StreamingContext)
			' Slot for the eight single related entities written after the collections. Declaring
			' it as IEntity lets every one of those fields pass through the same variable into
			' AddValue.
			Dim toSerialize As IEntity = Nothing
			' Slot shared by all 44 collection blocks. Each block sets it again before reading it,
			' so the value left by one block never reaches the next.
			Dim toSerializeCollection As IEntityCollection = Nothing


			' The reset is what puts Nothing into the entry when the If below is skipped. Without
			' it, a marked entity would store whatever collection the previous block left in the
			' slot. In this first block the slot is already Nothing, but the shape is kept
			' identical to the rest.
			toSerializeCollection = Nothing
			' When MarkedForDeletion is True, the related data is dropped but the entity's own
			' flags below still go out. Example: a marked entity holding three loaded customer
			' asset sales stores Nothing under "_customerAssetSale", yet its current True/False
			' values still go under the two flag keys.
			If Not Me.MarkedForDeletion Then
				' The field is taken as it stands. If the field itself is Nothing, Nothing is
				' stored exactly as for a marked entity, so a reader of this key alone cannot tell
				' the two cases apart.
				toSerializeCollection = Me._customerAssetSale
			End If

			' Each key is spelled the same as the field it comes from. Values in a
			' SerializationInfo are found by name, so any code that reads this info back must use
			' these exact strings; renaming a field without its key, or the reverse, breaks that
			' match.
			info.AddValue("_customerAssetSale", toSerializeCollection)
			' Read straight from the field and outside the deletion test, so it carries the live
			' value even when the collection entry above holds Nothing.
			info.AddValue("_alwaysFetchCustomerAssetSale", Me._alwaysFetchCustomerAssetSale)
			' Every collection block writes exactly three entries, in this order: the collection,
			' its always-fetch flag, its already-fetched flag. A new related collection needs all
			' three AddValue lines plus the reset-and-test in front of them.
			info.AddValue("_alreadyFetchedCustomerAssetSale", Me._alreadyFetchedCustomerAssetSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerQuotation
			End If

			' Lookups are by name, so a reader does not depend on where this block sits in the
			' method. Only the keys themselves have to stay the same.
			info.AddValue("_customerQuotation", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerQuotation", Me._alwaysFetchCustomerQuotation)
			info.AddValue("_alreadyFetchedCustomerQuotation", Me._alreadyFetchedCustomerQuotation)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerSale
			End If

			info.AddValue("_customerSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerSale", Me._alwaysFetchCustomerSale)
			info.AddValue("_alreadyFetchedCustomerSale", Me._alreadyFetchedCustomerSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerServiceSale
			End If

			info.AddValue("_customerServiceSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerServiceSale", Me._alwaysFetchCustomerServiceSale)
			info.AddValue("_alreadyFetchedCustomerServiceSale", Me._alreadyFetchedCustomerServiceSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeAddition
			End If

			' Running count as a worked check: four blocks of three entries came before this one,
			' so twelve values are already in the info when "_employeeAddition" is added. This
			' block brings the total to fifteen.
			info.AddValue("_employeeAddition", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeAddition", Me._alwaysFetchEmployeeAddition)
			info.AddValue("_alreadyFetchedEmployeeAddition", Me._alreadyFetchedEmployeeAddition)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeBenefitsCalculation
			End If

			info.AddValue("_employeeBenefitsCalculation", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeBenefitsCalculation", Me._alwaysFetchEmployeeBenefitsCalculation)
			info.AddValue("_alreadyFetchedEmployeeBenefitsCalculation", Me._alreadyFetchedEmployeeBenefitsCalculation)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeDeduction
			End If

			info.AddValue("_employeeDeduction", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeDeduction", Me._alwaysFetchEmployeeDeduction)
			info.AddValue("_alreadyFetchedEmployeeDeduction", Me._alreadyFetchedEmployeeDeduction)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeePaymentVoucher
			End If

			info.AddValue("_employeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeReceiptVoucher
			End If

			info.AddValue("_employeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeSalaryDetail
			End If

			info.AddValue("_employeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' First of the fields whose names contain "Via". They follow the same three-entry
				' pattern as the ten collections before them, which by this point have written
				' thirty entries.
				toSerializeCollection = Me._accountChequeCollectionViaEmployeeSalaryDetail
			End If

			' Both account-cheque collections differ only in the suffix after "Via", so that
			' suffix is all that keeps their keys and flag keys apart.
			info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._accountChequeCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' This is the only bank collection, while bank accounts get three separate fields
				' below. Each field has its own key and its own pair of flags; nothing is shared
				' between them.
				toSerializeCollection = Me._bankCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._bankAccountCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._bankAccountCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._bankAccountCollectionViaEmployeeSalaryDetail
			End If

			info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._benefitTypeCollectionViaEmployeeBenefitsCalculation
			End If

			info.AddValue("_benefitTypeCollectionViaEmployeeBenefitsCalculation", toSerializeCollection)
			info.AddValue("_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation", Me._alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation)
			info.AddValue("_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation", Me._alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' Start of six cash-account collections written one after another. Each has its
				' own entry and flag pair, and the six keys differ only after "Via".
				toSerializeCollection = Me._cashAccountCollectionViaCustomerAssetSale
			End If

			info.AddValue("_cashAccountCollectionViaCustomerAssetSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerAssetSale", Me._alwaysFetchCashAccountCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale", Me._alreadyFetchedCashAccountCollectionViaCustomerAssetSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._cashAccountCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._cashAccountCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._cashAccountCollectionViaEmployeeSalaryDetail
			End If

			info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._cashAccountCollectionViaCustomerServiceSale
			End If

			info.AddValue("_cashAccountCollectionViaCustomerServiceSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerServiceSale", Me._alwaysFetchCashAccountCollectionViaCustomerServiceSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerServiceSale", Me._alreadyFetchedCashAccountCollectionViaCustomerServiceSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._cashAccountCollectionViaCustomerSale
			End If

			info.AddValue("_cashAccountCollectionViaCustomerSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerSale", Me._alwaysFetchCashAccountCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerSale", Me._alreadyFetchedCashAccountCollectionViaCustomerSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' Start of six currency collections with the same layout. Their keys are likewise
				' told apart only by the part after "Via".
				toSerializeCollection = Me._currencyCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._currencyCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._currencyCollectionViaEmployeeSalaryDetail
			End If

			info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._currencyCollectionViaEmployeeBenefitsCalculation
			End If

			info.AddValue("_currencyCollectionViaEmployeeBenefitsCalculation", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation", Me._alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation", Me._alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._currencyCollectionViaEmployeeAddition
			End If

			info.AddValue("_currencyCollectionViaEmployeeAddition", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeAddition", Me._alwaysFetchCurrencyCollectionViaEmployeeAddition)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeAddition", Me._alreadyFetchedCurrencyCollectionViaEmployeeAddition)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._currencyCollectionViaEmployeeDeduction
			End If

			info.AddValue("_currencyCollectionViaEmployeeDeduction", toSerializeCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeDeduction", Me._alwaysFetchCurrencyCollectionViaEmployeeDeduction)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeDeduction", Me._alreadyFetchedCurrencyCollectionViaEmployeeDeduction)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' Four customer collections follow, each going through the deletion test on its
				' own. A marked entity therefore stores Nothing for all four while still writing
				' their eight flags.
				toSerializeCollection = Me._customerCollectionViaCustomerSale
			End If

			info.AddValue("_customerCollectionViaCustomerSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerSale", Me._alwaysFetchCustomerCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerSale", Me._alreadyFetchedCustomerCollectionViaCustomerSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerCollectionViaCustomerQuotation
			End If

			info.AddValue("_customerCollectionViaCustomerQuotation", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerQuotation", Me._alwaysFetchCustomerCollectionViaCustomerQuotation)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerQuotation", Me._alreadyFetchedCustomerCollectionViaCustomerQuotation)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerCollectionViaCustomerServiceSale
			End If

			info.AddValue("_customerCollectionViaCustomerServiceSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerServiceSale", Me._alwaysFetchCustomerCollectionViaCustomerServiceSale)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerServiceSale", Me._alreadyFetchedCustomerCollectionViaCustomerServiceSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._customerCollectionViaCustomerAssetSale
			End If

			info.AddValue("_customerCollectionViaCustomerAssetSale", toSerializeCollection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerAssetSale", Me._alwaysFetchCustomerCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerAssetSale", Me._alreadyFetchedCustomerCollectionViaCustomerAssetSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeAdditionTypeCollectionViaEmployeeAddition
			End If

			info.AddValue("_employeeAdditionTypeCollectionViaEmployeeAddition", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition", Me._alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition)
			info.AddValue("_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition", Me._alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeDeductionTypeCollectionViaEmployeeDeduction
			End If

			info.AddValue("_employeeDeductionTypeCollectionViaEmployeeDeduction", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction", Me._alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction)
			info.AddValue("_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction", Me._alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' The two employee-purpose collections are separate fields with separate keys,
				' even though they share the text before "Via".
				toSerializeCollection = Me._employeePurposeCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._employeeSalaryCollectionViaEmployeeSalaryDetail
			End If

			info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				' First of three payment-type collections. Keys that share a prefix like this are
				' where a copied block most easily ends up duplicating a key.
				toSerializeCollection = Me._paymentTypeCollectionViaEmployeeSalaryDetail
			End If

			info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", toSerializeCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
			End If

			info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._paymentTypeCollectionViaEmployeePaymentVoucher
			End If

			info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", toSerializeCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._warehouseCollectionViaCustomerSale
			End If

			info.AddValue("_warehouseCollectionViaCustomerSale", toSerializeCollection)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerSale", Me._alwaysFetchWarehouseCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerSale", Me._alreadyFetchedWarehouseCollectionViaCustomerSale)

			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._warehouseCollectionViaCustomerAssetSale
			End If

			info.AddValue("_warehouseCollectionViaCustomerAssetSale", toSerializeCollection)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerAssetSale", Me._alwaysFetchWarehouseCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale", Me._alreadyFetchedWarehouseCollectionViaCustomerAssetSale)

			' Last of the 44 collection blocks. After the three entries here, 132 values are in
			' the info.
			toSerializeCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toSerializeCollection = Me._warehouseCollectionViaCustomerQuotation
			End If

			info.AddValue("_warehouseCollectionViaCustomerQuotation", toSerializeCollection)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerQuotation", Me._alwaysFetchWarehouseCollectionViaCustomerQuotation)
			' Closes the collection section. From here on only the IEntity slot is used.
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerQuotation", Me._alreadyFetchedWarehouseCollectionViaCustomerQuotation)

			' Single-entity blocks reset their own slot for the same reason as the collection
			' blocks. The IEntity slot starts as Nothing, but keeping the reset means each block's
			' value comes only from its own field.
			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				' As with collections, a related entity held here is dropped only when the entity
				' is marked. A field that is already Nothing stores Nothing either way.
				toSerialize = Me._accountLeaveAllowance
			End If

			' The related entity goes under the field's own name, like the collections above. The
			' remaining three values for this field follow immediately.
			info.AddValue("_accountLeaveAllowance", toSerialize)
			' Single-entity blocks carry a fourth value, the ReturnsNewIfNotFound flag, written
			' before the two fetch flags. The collection blocks have no such flag.
			info.AddValue("_accountLeaveAllowanceReturnsNewIfNotFound", Me._accountLeaveAllowanceReturnsNewIfNotFound)
			' Same pair of fetch flags as the collection blocks, also written outside the deletion
			' test.
			info.AddValue("_alwaysFetchAccountLeaveAllowance", Me._alwaysFetchAccountLeaveAllowance)
			info.AddValue("_alreadyFetchedAccountLeaveAllowance", Me._alreadyFetchedAccountLeaveAllowance)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._accountLoan
			End If

			' Each single-entity block writes four entries in a fixed order: entity,
			' ReturnsNewIfNotFound, always-fetch, already-fetched. Keeping that order across all
			' eight blocks makes a missing entry easy to see.
			info.AddValue("_accountLoan", toSerialize)
			info.AddValue("_accountLoanReturnsNewIfNotFound", Me._accountLoanReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountLoan", Me._alwaysFetchAccountLoan)
			info.AddValue("_alreadyFetchedAccountLoan", Me._alreadyFetchedAccountLoan)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._accountSalary
			End If

			info.AddValue("_accountSalary", toSerialize)
			info.AddValue("_accountSalaryReturnsNewIfNotFound", Me._accountSalaryReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountSalary", Me._alwaysFetchAccountSalary)
			info.AddValue("_alreadyFetchedAccountSalary", Me._alreadyFetchedAccountSalary)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._accountSocialSecurity
			End If

			info.AddValue("_accountSocialSecurity", toSerialize)
			info.AddValue("_accountSocialSecurityReturnsNewIfNotFound", Me._accountSocialSecurityReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountSocialSecurity", Me._alwaysFetchAccountSocialSecurity)
			info.AddValue("_alreadyFetchedAccountSocialSecurity", Me._alreadyFetchedAccountSocialSecurity)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._accountIndemnityAllowance
			End If

			info.AddValue("_accountIndemnityAllowance", toSerialize)
			info.AddValue("_accountIndemnityAllowanceReturnsNewIfNotFound", Me._accountIndemnityAllowanceReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountIndemnityAllowance", Me._alwaysFetchAccountIndemnityAllowance)
			info.AddValue("_alreadyFetchedAccountIndemnityAllowance", Me._alreadyFetchedAccountIndemnityAllowance)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				' The department, job-title and nationality blocks use the same four-entry layout
				' as the five account blocks before them. No block here treats one of these fields
				' differently.
				toSerialize = Me._employeeDepartment
			End If

			info.AddValue("_employeeDepartment", toSerialize)
			info.AddValue("_employeeDepartmentReturnsNewIfNotFound", Me._employeeDepartmentReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeDepartment", Me._alwaysFetchEmployeeDepartment)
			info.AddValue("_alreadyFetchedEmployeeDepartment", Me._alreadyFetchedEmployeeDepartment)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._employeeJobTitle
			End If

			info.AddValue("_employeeJobTitle", toSerialize)
			info.AddValue("_employeeJobTitleReturnsNewIfNotFound", Me._employeeJobTitleReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeJobTitle", Me._alwaysFetchEmployeeJobTitle)
			info.AddValue("_alreadyFetchedEmployeeJobTitle", Me._alreadyFetchedEmployeeJobTitle)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._employeeNationality
			End If

			' Last of the eight single-entity blocks. Like the others, it goes through its own
			' deletion test.
			info.AddValue("_employeeNationality", toSerialize)
			info.AddValue("_employeeNationalityReturnsNewIfNotFound", Me._employeeNationalityReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeNationality", Me._alwaysFetchEmployeeNationality)
			' Last entry this class writes itself: 44 × 3 + 8 × 4 = 164 values have now been
			' added.
			info.AddValue("_alreadyFetchedEmployeeNationality", Me._alreadyFetchedEmployeeNationality)


			' Called after all 164 entries, so the base class adds its own values to the same
			' info. Any name the base writes must differ from the keys above, because adding a
			' name that is already present makes AddValue throw.
			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataEntityBase
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End Region

#End Region

	End Class

End Namespace
