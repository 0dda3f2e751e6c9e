Namespace EntityClasses
Partial Public MustInherit Class EmployeeEntityBase
	Inherits CommonEntityBase

	''' <inheritdoc/>
	''' <param name="propertyName">Name of the property</param>
	''' <param name="entity">Entity to set as an related entity</param>
	<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		' This method dispatches on the relation's property name. A name with no matching case is
		' ignored without error. An entity whose type does not suit its case makes CType raise
		' InvalidCastException, after the fetched flag for that case has already been set.
		Select Case propertyName
			' The five account relations that follow all take an AccountEntity. Only the property
			' name tells them apart, so a misspelled name sets none of them instead of raising an
			' error.
			Case "AccountLeaveAllowance"
				_alreadyFetchedAccountLeaveAllowance = True
				' Single-valued relations accept Nothing. CType passes it through, so the property
				' is assigned Nothing rather than skipped.
				Me.AccountLeaveAllowance = CType(entity, AccountEntity)
			Case "AccountLoan"
				_alreadyFetchedAccountLoan = True
				Me.AccountLoan = CType(entity, AccountEntity)
			' Under Visual Basic's default Option Compare Binary, these string cases match
			' case-sensitively, so "accountsalary" falls through every case and nothing changes.
			Case "AccountSalary"
				_alreadyFetchedAccountSalary = True
				Me.AccountSalary = CType(entity, AccountEntity)
			Case "AccountSocialSecurity"
				_alreadyFetchedAccountSocialSecurity = True
				Me.AccountSocialSecurity = CType(entity, AccountEntity)
			' AccountIndemnityAllowance is assigned through its property here, while
			' SetRelatedEntity sends the same name to SetupSyncAccountIndemnityAllowance instead.
			' The same name therefore takes a different path depending on which method is called.
			Case "AccountIndemnityAllowance"
				_alreadyFetchedAccountIndemnityAllowance = True
				Me.AccountIndemnityAllowance = CType(entity, AccountEntity)
			' The next three relations each take their own entity type. If an AccountEntity passed
			' under "EmployeeDepartment" is rejected by CType, InvalidCastException is raised
			' before the assignment runs. _alreadyFetchedEmployeeDepartment is then True but
			' EmployeeDepartment is unchanged.
			Case "EmployeeDepartment"
				_alreadyFetchedEmployeeDepartment = True
				Me.EmployeeDepartment = CType(entity, EmployeeDepartmentEntity)
			Case "EmployeeJobTitle"
				_alreadyFetchedEmployeeJobTitle = True
				Me.EmployeeJobTitle = CType(entity, EmployeeJobTitleEntity)
			Case "EmployeeNationality"
				_alreadyFetchedEmployeeNationality = True
				' Assignment goes through the public property, so whatever its setter does runs
				' here. SetRelatedEntity never assigns this property directly for the same name.
				Me.EmployeeNationality = CType(entity, EmployeeNationalityEntity)
			Case "CustomerAssetSale"
				' For collection relations the fetched flag is set to True even when entity is
				' Nothing, although nothing is added in that case. Every collection case below
				' follows this same order.
				_alreadyFetchedCustomerAssetSale = True
				' Nothing is filtered out, so this method adds only real entities to a collection.
				If Not entity Is Nothing Then
					' The collection is reached through its public property, not the backing field
					' that SetRelatedEntity uses. The cast runs before Add is called, so a
					' wrong-typed entity raises InvalidCastException and nothing is added.
					Me.CustomerAssetSale.Add(CType(entity, CustomerAssetSaleEntity))
				End If	
			' Calling this method twice with the same quotation calls Add twice. Whether the
			' collection then holds a duplicate is decided by its Add method, not by anything
			' here.
			Case "CustomerQuotation"
				_alreadyFetchedCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.CustomerQuotation.Add(CType(entity, CustomerQuotationEntity))
				End If	
			' Example: a call with ("CustomerSale", Nothing) sets _alreadyFetchedCustomerSale to
			' True and then skips the Add. The flag ends up True while the collection is
			' unchanged. SetRelatedEntity never produces this state for this name, because it sets
			' no flag.
			Case "CustomerSale"
				_alreadyFetchedCustomerSale = True
				If Not entity Is Nothing Then
					Me.CustomerSale.Add(CType(entity, CustomerSaleEntity))
				End If	
			Case "CustomerServiceSale"
				_alreadyFetchedCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.CustomerServiceSale.Add(CType(entity, CustomerServiceSaleEntity))
				End If	
			' The collection names from EmployeeAddition through EmployeeSalaryDetail also have
			' cases in SetRelatedEntity, with the same element types. So these ten names are
			' accepted by both methods.
			Case "EmployeeAddition"
				_alreadyFetchedEmployeeAddition = True
				If Not entity Is Nothing Then
					Me.EmployeeAddition.Add(CType(entity, EmployeeAdditionEntity))
				End If	
			Case "EmployeeBenefitsCalculation"
				_alreadyFetchedEmployeeBenefitsCalculation = True
				If Not entity Is Nothing Then
					Me.EmployeeBenefitsCalculation.Add(CType(entity, EmployeeBenefitsCalculationEntity))
				End If	
			Case "EmployeeDeduction"
				_alreadyFetchedEmployeeDeduction = True
				If Not entity Is Nothing Then
					Me.EmployeeDeduction.Add(CType(entity, EmployeeDeductionEntity))
				End If	
			Case "EmployeePaymentVoucher"
				_alreadyFetchedEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.EmployeePaymentVoucher.Add(CType(entity, EmployeePaymentVoucherEntity))
				End If	
			Case "EmployeeReceiptVoucher"
				_alreadyFetchedEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.EmployeeReceiptVoucher.Add(CType(entity, EmployeeReceiptVoucherEntity))
				End If	
			Case "EmployeeSalaryDetail"
				_alreadyFetchedEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.EmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryDetailEntity))
				End If	
			' The collections from here on have no case in SetRelatedEntity. Of the two methods,
			' only this one fills them.
			Case "AccountChequeCollectionViaEmployeeSalaryDetail"
				' Both AccountCheque collections take AccountChequeEntity, so the element type
				' cannot tell them apart. Only the property name decides which collection receives
				' the entity and which flag is raised.
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(CType(entity, AccountChequeEntity))
				End If	
			Case "AccountChequeCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(CType(entity, AccountChequeEntity))
				End If	
			' The element type here is BankEntity, unlike the three BankAccount collections that
			' follow, which take BankAccountEntity. Names that differ by one word select different
			' entity types.
			Case "BankCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.BankCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankEntity))
				End If	
			Case "BankAccountCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankAccountEntity))
				End If	
			Case "BankAccountCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, BankAccountEntity))
				End If	
			Case "BankAccountCollectionViaEmployeeSalaryDetail"
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, BankAccountEntity))
				End If	
			Case "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
				_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = True
				If Not entity Is Nothing Then
					Me.BenefitTypeCollectionViaEmployeeBenefitsCalculation.Add(CType(entity, BenefitTypeEntity))
				End If	
			' The six collections from here take CashAccountEntity, and the six after them take
			' CurrencyEntity. Example: ("CashAccountCollectionViaCustomerSale", c) adds c only to
			' that collection and raises only its flag, leaving the other five CashAccount
			' collections and flags untouched.
			Case "CashAccountCollectionViaCustomerAssetSale"
				_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerAssetSale.Add(CType(entity, CashAccountEntity))
				End If	
			Case "CashAccountCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CashAccountEntity))
				End If	
			Case "CashAccountCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, CashAccountEntity))
				End If	
			Case "CashAccountCollectionViaEmployeeSalaryDetail"
				_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, CashAccountEntity))
				End If	
			Case "CashAccountCollectionViaCustomerServiceSale"
				_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerServiceSale.Add(CType(entity, CashAccountEntity))
				End If	
			Case "CashAccountCollectionViaCustomerSale"
				_alreadyFetchedCashAccountCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerSale.Add(CType(entity, CashAccountEntity))
				End If	
			' A single CurrencyEntity passed under two different Currency names is added to both
			' collections and raises both flags. The method keeps no link between the two calls.
			Case "CurrencyCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(CType(entity, CurrencyEntity))
				End If	
			Case "CurrencyCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CurrencyEntity))
				End If	
			Case "CurrencyCollectionViaEmployeeSalaryDetail"
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(CType(entity, CurrencyEntity))
				End If	
			Case "CurrencyCollectionViaEmployeeBenefitsCalculation"
				_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeeBenefitsCalculation.Add(CType(entity, CurrencyEntity))
				End If	
			Case "CurrencyCollectionViaEmployeeAddition"
				_alreadyFetchedCurrencyCollectionViaEmployeeAddition = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeeAddition.Add(CType(entity, CurrencyEntity))
				End If	
			Case "CurrencyCollectionViaEmployeeDeduction"
				_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaEmployeeDeduction.Add(CType(entity, CurrencyEntity))
				End If	
			' The four Customer collections take CustomerEntity, not the sale or quotation entity
			' types of the direct collections above. So "CustomerCollectionViaCustomerSale" and
			' "CustomerSale" expect different entity types despite the shared words.
			Case "CustomerCollectionViaCustomerSale"
				_alreadyFetchedCustomerCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.CustomerCollectionViaCustomerSale.Add(CType(entity, CustomerEntity))
				End If	
			Case "CustomerCollectionViaCustomerQuotation"
				_alreadyFetchedCustomerCollectionViaCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.CustomerCollectionViaCustomerQuotation.Add(CType(entity, CustomerEntity))
				End If	
			Case "CustomerCollectionViaCustomerServiceSale"
				_alreadyFetchedCustomerCollectionViaCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.CustomerCollectionViaCustomerServiceSale.Add(CType(entity, CustomerEntity))
				End If	
			Case "CustomerCollectionViaCustomerAssetSale"
				_alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.CustomerCollectionViaCustomerAssetSale.Add(CType(entity, CustomerEntity))
				End If	
			' Each of these two collections takes its own type entity, EmployeeAdditionTypeEntity
			' or EmployeeDeductionTypeEntity. These differ from the EmployeeAdditionEntity and
			' EmployeeDeductionEntity stored by the direct cases with similar names.
			Case "EmployeeAdditionTypeCollectionViaEmployeeAddition"
				_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = True
				If Not entity Is Nothing Then
					Me.EmployeeAdditionTypeCollectionViaEmployeeAddition.Add(CType(entity, EmployeeAdditionTypeEntity))
				End If	
			Case "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
				_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = True
				If Not entity Is Nothing Then
					Me.EmployeeDeductionTypeCollectionViaEmployeeDeduction.Add(CType(entity, EmployeeDeductionTypeEntity))
				End If	
			Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EmployeePurposeEntity))
				End If	
			Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeePurposeEntity))
				End If	
			Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryEntity))
				End If	
			' Three PaymentType collections follow, all taking PaymentTypeEntity and differing
			' only in the relation name after "Via".
			Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
				If Not entity Is Nothing Then
					Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(CType(entity, PaymentTypeEntity))
				End If	
			Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
				End If	
			Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
				If Not entity Is Nothing Then
					Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(CType(entity, PaymentTypeEntity))
				End If	
			Case "WarehouseCollectionViaCustomerSale"
				_alreadyFetchedWarehouseCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerSale.Add(CType(entity, WarehouseEntity))
				End If	
			Case "WarehouseCollectionViaCustomerAssetSale"
				_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerAssetSale.Add(CType(entity, WarehouseEntity))
				End If	
			' This is the last case, so a name that differs from every case string, even only by
			' letter case or spacing, reaches End Select with no flag set and no entity stored.
			Case "WarehouseCollectionViaCustomerQuotation"
				_alreadyFetchedWarehouseCollectionViaCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerQuotation.Add(CType(entity, WarehouseEntity))
				End If	
		End Select
	End Sub
	
	''' <inheritdoc/>
	''' <param name="relatedEntity">Entity to set as a related entity</param>
	''' <param name="fieldName">Name of field </param>
	<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
		' This method dispatches on the field name. A name with no matching case is ignored
		' without error. Only the direct relations have cases here; the collections named with
		' "Via" are reached only through SetRelatedEntityProperty.
		Select Case fieldName
			' The entity comes first and the name second here, the reverse of
			' SetRelatedEntityProperty. The direct relation names accepted are the same strings in
			' both methods.
			Case "AccountLeaveAllowance"
				' Single-valued relations are handed to their SetupSync method instead of being
				' assigned here. relatedEntity is passed on as given, Nothing included.
				Call Me.SetupSyncAccountLeaveAllowance(relatedEntity)
			' This method itself sets no fetched flag in any case, single-valued or collection,
			' unlike SetRelatedEntityProperty, which raises a flag in every case it matches.
			Case "AccountLoan"
				Call Me.SetupSyncAccountLoan(relatedEntity)
			Case "AccountSalary"
				Call Me.SetupSyncAccountSalary(relatedEntity)
			Case "AccountSocialSecurity"
				Call Me.SetupSyncAccountSocialSecurity(relatedEntity)
			Case "AccountIndemnityAllowance"
				Call Me.SetupSyncAccountIndemnityAllowance(relatedEntity)
			' relatedEntity reaches SetupSyncEmployeeDepartment still typed as IEntity. No CType
			' runs in this method for the single-valued cases, so a wrong entity type is not
			' rejected at this point.
			Case "EmployeeDepartment"
				Call Me.SetupSyncEmployeeDepartment(relatedEntity)
			Case "EmployeeJobTitle"
				Call Me.SetupSyncEmployeeJobTitle(relatedEntity)
			Case "EmployeeNationality"
				Call Me.SetupSyncEmployeeNationality(relatedEntity)
			Case "CustomerAssetSale"
				' Collection relations are added to the backing field directly rather than through
				' the public property. Unlike SetRelatedEntityProperty, there is no Nothing check
				' here, so a Nothing relatedEntity is passed to Add as it is. No fetched flag is
				' set either.
				_customerAssetSale.Add(CType(relatedEntity, CustomerAssetSaleEntity))	
			' Because the backing field is used, any logic in the public CustomerQuotation
			' property is not run. Example: SetRelatedEntity(q, "CustomerQuotation") casts q and
			' adds it to _customerQuotation, leaving _alreadyFetchedCustomerQuotation at whatever
			' value it had.
			Case "CustomerQuotation"
				_customerQuotation.Add(CType(relatedEntity, CustomerQuotationEntity))	
			Case "CustomerSale"
				_customerSale.Add(CType(relatedEntity, CustomerSaleEntity))	
			Case "CustomerServiceSale"
				_customerServiceSale.Add(CType(relatedEntity, CustomerServiceSaleEntity))	
			Case "EmployeeAddition"
				_employeeAddition.Add(CType(relatedEntity, EmployeeAdditionEntity))	
			Case "EmployeeBenefitsCalculation"
				' A wrong element type raises InvalidCastException from CType before Add is
				' reached, so _employeeBenefitsCalculation is left unchanged.
				_employeeBenefitsCalculation.Add(CType(relatedEntity, EmployeeBenefitsCalculationEntity))	
			Case "EmployeeDeduction"
				_employeeDeduction.Add(CType(relatedEntity, EmployeeDeductionEntity))	
			Case "EmployeePaymentVoucher"
				_employeePaymentVoucher.Add(CType(relatedEntity, EmployeePaymentVoucherEntity))	
			Case "EmployeeReceiptVoucher"
				_employeeReceiptVoucher.Add(CType(relatedEntity, EmployeeReceiptVoucherEntity))	
			Case "EmployeeSalaryDetail"
				' An EmployeeSalaryDetail entity lands only in _employeeSalaryDetail. The
				' collections named ...ViaEmployeeSalaryDetail (AccountCheque, BankAccount,
				' CashAccount, Currency, EmployeeSalary and PaymentType) are not touched by this
				' call.
				_employeeSalaryDetail.Add(CType(relatedEntity, EmployeeSalaryDetailEntity))	
		End Select
	End Sub

End Class
End Namespace
