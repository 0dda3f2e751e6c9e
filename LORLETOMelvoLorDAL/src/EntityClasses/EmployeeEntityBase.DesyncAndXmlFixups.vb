' Keeps Employee's cached related entities consistent with its data at two points: when a foreign
' key field changes, and after the entity is rebuilt from XML. PerformDesyncSetupFKFieldChange
' handles the first case. For a changed FK field it detaches the single related entity tied to
' that field and clears that entity's already-fetched flag, and it hands every other field to the
' base class. PostReadXmlFixups handles the second case. It recomputes every already-fetched flag
' from the collections and references that deserialization filled in, so the flags match what is
' actually held in memory. The remaining two overrides supply the inheritance info provider and
' forward relation lookup by field name.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"

#End Region

#Region "DesyncSetup field change routine for related entities"
		''' <summary> Performs the desync setup of an FK field which has changed.</summary>
		''' <param name="fieldIndex"></param>
		''' <remarks>Used internally by the persistence logic</remarks>
		''' <remarks>Designed to be overwritten by a derived class if needed</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Only eight FK fields are handled here, each backing one referenced entity: job
			' title, department, nationality and five account references. Every other index takes
			' the Case Else path.
			Select Case fieldIndex
				Case EmployeeFieldIndex.StrEmployeeJobTitleId
					DesetupSyncEmployeeJobTitle(True, False)
					' The flag is cleared after the desync call. If it stayed True, the relation
					' would still count as loaded and the entity from the old StrEmployeeJobTitleId would
					' keep being served.
					_alreadyFetchedEmployeeJobTitle = False
				' Same two-step pattern as the job title case. The stale department reference is
				' detached first, then its flag is cleared, so the department is looked up again
				' from the new StrEmployeeDepartmentId.
				Case EmployeeFieldIndex.StrEmployeeDepartmentId
					DesetupSyncEmployeeDepartment(True, False)
					_alreadyFetchedEmployeeDepartment = False
				' Nationality follows the same rule: desync first, then clear the flag, so the old
				' nationality entity does not stay attached after its key changes.
				Case EmployeeFieldIndex.StrEmployeeNationalityId
					DesetupSyncEmployeeNationality(True, False)
					_alreadyFetchedEmployeeNationality = False
				' The five control account fields each map to their own AccountEntity reference.
				' Changing, for example, StrLoanAccountId resets only the loan account and
				' leaves the salary, social security, leave allowance and indemnity allowance
				' accounts untouched.
				Case EmployeeFieldIndex.StrSalaryAccountId
					' The Me. prefix is only style. These account cases behave exactly like the
					' job title, department and nationality cases above.
					Me.DesetupSyncAccountSalary(True, False)
					Me._alreadyFetchedAccountSalary = False
				Case EmployeeFieldIndex.StrLoanAccountId
					Me.DesetupSyncAccountLoan(True, False)
					Me._alreadyFetchedAccountLoan = False
				Case EmployeeFieldIndex.StrSocialSecurityAccountId
					Me.DesetupSyncAccountSocialSecurity(True, False)
					Me._alreadyFetchedAccountSocialSecurity = False
				Case EmployeeFieldIndex.StrLeaveAllowanceAccountId
					Me.DesetupSyncAccountLeaveAllowance(True, False)
					Me._alreadyFetchedAccountLeaveAllowance = False
				Case EmployeeFieldIndex.StrIndemnityAllowanceAccountId
					Me.DesetupSyncAccountIndemnityAllowance(True, False)
					Me._alreadyFetchedAccountIndemnityAllowance = False
				' Any index not listed, including non-FK fields, goes to the base implementation.
				' Without this line, the base class handling for those fields would be skipped.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
#End Region

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ProjectInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The provider comes from InheritanceInfoProviderSingleton.GetInstance, not from
			' anything held by this entity.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

#Region "Custom Methods"


#End Region

#Region "Included Code"

#End Region

#Region "Related Entity management"
#Region "SD.LLBLGen.Pro.GeneratorCore.D.EntityCoreClassMembers.vb"
#End Region

		''' <summary> Post-XML-deserialization Fixup routine. Sets the already-fetched flags from the related data present. </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Each collection flag is True only when the deserialized collection holds at least
			' one element. For example, if _customerSale holds 3 entities the flag becomes True,
			' and if it holds 0 the flag becomes False, so an empty collection counts as not yet
			' fetched. Every collection field read here must be non-Nothing when this runs, or
			' .Count throws a NullReferenceException.
			_alreadyFetchedCustomerAssetSale = (_customerAssetSale.Count > 0)
			_alreadyFetchedCustomerQuotation = (_customerQuotation.Count > 0)
			_alreadyFetchedCustomerSale = (_customerSale.Count > 0)
			_alreadyFetchedCustomerServiceSale = (_customerServiceSale.Count > 0)
			_alreadyFetchedEmployeeAddition = (_employeeAddition.Count > 0)
			_alreadyFetchedEmployeeBenefitsCalculation = (_employeeBenefitsCalculation.Count > 0)
			_alreadyFetchedEmployeeDeduction = (_employeeDeduction.Count > 0)
			_alreadyFetchedEmployeePaymentVoucher = (_employeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeeReceiptVoucher = (_employeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryDetail = (_employeeSalaryDetail.Count > 0)
			' The ...Via... collections are related sets reached through the intermediate entity
			' named after Via. They follow the same rule: a count above zero marks them as
			' fetched.
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (_accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (_accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (_bankCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (_bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (_bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (_bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = (_benefitTypeCollectionViaEmployeeBenefitsCalculation.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = (_cashAccountCollectionViaCustomerAssetSale.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (_cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (_cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (_cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = (_cashAccountCollectionViaCustomerServiceSale.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerSale = (_cashAccountCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (_currencyCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (_currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (_currencyCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = (_currencyCollectionViaEmployeeBenefitsCalculation.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeAddition = (_currencyCollectionViaEmployeeAddition.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = (_currencyCollectionViaEmployeeDeduction.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerSale = (_customerCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = (_customerCollectionViaCustomerQuotation.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerServiceSale = (_customerCollectionViaCustomerServiceSale.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = (_customerCollectionViaCustomerAssetSale.Count > 0)
			' Addition and deduction types are checked separately, each through its own
			' intermediate entity. A non-empty EmployeeAddition collection therefore says nothing
			' about the deduction type flag.
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = (_employeeAdditionTypeCollectionViaEmployeeAddition.Count > 0)
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = (_employeeDeductionTypeCollectionViaEmployeeDeduction.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = (_employeePurposeCollectionViaEmployeePaymentVoucher.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (_employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = (_employeeSalaryCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (_paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (_paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (_paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
			' The warehouse sets come from three different intermediate entities: sale, asset sale
			' and quotation. Each one gets its own flag.
			_alreadyFetchedWarehouseCollectionViaCustomerSale = (_warehouseCollectionViaCustomerSale.Count > 0)
			_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = (_warehouseCollectionViaCustomerAssetSale.Count > 0)
			_alreadyFetchedWarehouseCollectionViaCustomerQuotation = (_warehouseCollectionViaCustomerQuotation.Count > 0)
			' Single references use a Nothing test instead of a count. A reference that was
			' present in the XML marks the relation as fetched, and a missing one leaves it
			' unfetched. These are the same eight flags that PerformDesyncSetupFKFieldChange
			' clears when the matching FK field changes.
			_alreadyFetchedAccountLeaveAllowance = (_accountLeaveAllowance IsNot Nothing)
			_alreadyFetchedAccountLoan = (_accountLoan IsNot Nothing)
			_alreadyFetchedAccountSalary = (_accountSalary IsNot Nothing)
			_alreadyFetchedAccountSocialSecurity = (_accountSocialSecurity IsNot Nothing)
			_alreadyFetchedAccountIndemnityAllowance = (_accountIndemnityAllowance IsNot Nothing)
			' For example, if _employeeDepartment was deserialized,
			' _alreadyFetchedEmployeeDepartment becomes True. If the XML carried no department
			' element, the reference is Nothing and the flag becomes False.
			_alreadyFetchedEmployeeDepartment = (_employeeDepartment IsNot Nothing)
			_alreadyFetchedEmployeeJobTitle = (_employeeJobTitle IsNot Nothing)
			_alreadyFetchedEmployeeNationality = (_employeeNationality IsNot Nothing)
		End Sub

		''' <summary> Gets the relations of this entity for the field specified.</summary>
		''' <param name="fieldName">Name of the field where the FK is on. Empty for all fields.</param>
		''' <returns>List with found relations</returns>
		''' <remarks>Used by predicate expression mechanism</remarks>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Forwards the name unchanged to GetRelationsForField. The returned RelationCollection
			' is whatever that method produces for this name, with no further filtering here.
			Return GetRelationsForField(fieldName)
		End Function


#End Region

	End Class
End Namespace
