' Defines part of the Currency entity class: persisting changes, initializing the entity, and
' listing its related data. Updates are handed to a new CurrencyDAO along with the entity's fields
' and transaction. An instance starts in one of two ways. InitClassEmpty builds fresh fields and
' marks the entity as new. InitClassFetch builds fresh fields and then loads them by currency id,
' so IsNew depends on whether the fetch succeeded. Both paths run OnInitializing first and
' OnInitialized last, so those hooks bracket all setup. GetRelatedData gathers the related-entity
' members into a name-keyed dictionary.
Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Private Methods"
		''' <summary> Updates the entity into the persistent storage (usually a database). It uses the fields currently set in the Field collection.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' A new DAO is created on every call and nothing is cached. The current Fields
			' collection and the entity's Transaction are passed together, so the DAO gets the
			' same transaction the entity holds. The Boolean result is whatever UpdateExisting
			' reports.
			Dim dao As DaoClasses.CurrencyDAO = Me.CreateDAOInstance()
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the entity, using the predicate expression passed as updateRestriction into the persistent storage (usually a database). It uses the fields currently set in the Field collection.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As  SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			' This overload also passes updateRestriction to the DAO as a predicate that further
			' limits the update. The result still comes straight from UpdateExisting.
			Dim dao As DaoClasses.CurrencyDAO = Me.CreateDAOInstance()
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

#End Region

#Region "Class Property Declarations"
#End Region

#Region "Init Class Member Variables"
		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As  SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			' The order here matters. Fields is assigned before InitClassMembers runs, so the
			' member setup already finds a fields collection in place. IsNew = True marks the
			' entity as not yet stored.
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse

			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub

		''' <summary>Creates a new EntityFieldsObject and returns it as IEntityFields</summary>
		Protected Overridable Function CreateFields() As  SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			' Each call returns a new fields object built by the factory for
			' EntityType.CurrencyEntity. Because the method is Overridable, a derived class can
			' supply a different field set, and both init paths will pick it up.
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' The requested isolation level and name are passed unchanged into the project's
			' HelperClasses.Transaction.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new type default value provider </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As  SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' Returns the project's own TypeDefaultValue provider, which overrides the base
			' class's way of obtaining one.
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets the related entities and field data of all private members of this entity which are persisted.</summary>
		''' <returns>Dictionary with per name of the private member the related entity/field data.</returns>
		Public Overrides Function GetRelatedData() As Generic.Dictionary(Of String, Object)
			' Each key is the private member's name with the leading underscore removed and the
			' first letter in upper case. For example, _purchaseOrder is stored under
			' "PurchaseOrder". Dictionary.Add throws on a duplicate key, so every new entry needs
			' a name not already used here. Values are whatever the members hold when the method
			' is called, which may be Nothing if a member was never set.
			Dim toReturn As Generic.Dictionary(Of String, Object) = New Generic.Dictionary(Of String, Object)()
			toReturn.Add("AssetPurchase", _assetPurchase)
			toReturn.Add("BankDeposit", _bankDeposit)
			toReturn.Add("BankDepositCash", _bankDepositCash)
			toReturn.Add("CustomerCreditMemo", _customerCreditMemo)
			toReturn.Add("CustomerDebitMemo", _customerDebitMemo)
			toReturn.Add("CustomerPaymentVoucher", _customerPaymentVoucher)
			toReturn.Add("CustomerReceiptVoucher", _customerReceiptVoucher)
			toReturn.Add("EmployeeAddition", _employeeAddition)
			toReturn.Add("EmployeeBenefitsCalculation", _employeeBenefitsCalculation)
			toReturn.Add("EmployeeDeduction", _employeeDeduction)
			toReturn.Add("EmployeePaymentVoucher", _employeePaymentVoucher)
			toReturn.Add("EmployeeReceiptVoucher", _employeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("Journal", _journal)
			toReturn.Add("MiscellaneousPayment", _miscellaneousPayment)
			toReturn.Add("MiscellaneousRevenue", _miscellaneousRevenue)
			toReturn.Add("PaymentVoucher", _paymentVoucher)
			toReturn.Add("Purchase", _purchase)
			toReturn.Add("PurchaseCost", _purchaseCost)
			toReturn.Add("PurchaseOrder", _purchaseOrder)
			toReturn.Add("PurchaseReturn", _purchaseReturn)
			toReturn.Add("ReceiptVoucher", _receiptVoucher)
			toReturn.Add("ServicePurchase", _servicePurchase)
			toReturn.Add("Vendor", _vendor)
			' The single related members come first (AssetPurchase through Vendor, 24 entries).
			' From here on the members follow the "XCollectionViaY" naming and add 67 more
			' entries, for 91 keys in total. Their order does not affect lookups by key.
			toReturn.Add("AccountCollectionViaReceiptVoucher", _accountCollectionViaReceiptVoucher)
			toReturn.Add("AccountCollectionViaPaymentVoucher", _accountCollectionViaPaymentVoucher)
			toReturn.Add("AccountCollectionViaVendor", _accountCollectionViaVendor)
			toReturn.Add("AccountChequeCollectionViaCustomerPaymentVoucher", _accountChequeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", _accountChequeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("AccountChequeCollectionViaMiscellaneousPayment", _accountChequeCollectionViaMiscellaneousPayment)
			toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", _accountChequeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankCollectionViaMiscellaneousRevenue", _bankCollectionViaMiscellaneousRevenue)
			toReturn.Add("BankCollectionViaCustomerReceiptVoucher", _bankCollectionViaCustomerReceiptVoucher)
			toReturn.Add("BankCollectionViaReceiptVoucher", _bankCollectionViaReceiptVoucher)
			toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", _bankCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankCollectionViaPaymentVoucher", _bankCollectionViaPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", _bankAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", _bankAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", _bankAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BankAccountCollectionViaCustomerReceiptVoucher", _bankAccountCollectionViaCustomerReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaBankDeposit", _bankAccountCollectionViaBankDeposit)
			toReturn.Add("BankAccountCollectionViaMiscellaneousRevenue", _bankAccountCollectionViaMiscellaneousRevenue)
			toReturn.Add("BankAccountCollectionViaBankDepositCash", _bankAccountCollectionViaBankDepositCash)
			toReturn.Add("BankAccountCollectionViaCustomerPaymentVoucher", _bankAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaMiscellaneousPayment", _bankAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("BenefitTypeCollectionViaEmployeeBenefitsCalculation", _benefitTypeCollectionViaEmployeeBenefitsCalculation)
			toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", _cashAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", _cashAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaMiscellaneousPayment", _cashAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", _cashAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CashAccountCollectionViaMiscellaneousRevenue", _cashAccountCollectionViaMiscellaneousRevenue)
			toReturn.Add("CashAccountCollectionViaBankDepositCash", _cashAccountCollectionViaBankDepositCash)
			toReturn.Add("CashAccountCollectionViaCustomerReceiptVoucher", _cashAccountCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaCustomerPaymentVoucher", _cashAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CreditMemoPurposeCollectionViaCustomerCreditMemo", _creditMemoPurposeCollectionViaCustomerCreditMemo)
			toReturn.Add("CustomerCollectionViaCustomerReceiptVoucher", _customerCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CustomerCollectionViaCustomerDebitMemo", _customerCollectionViaCustomerDebitMemo)
			toReturn.Add("CustomerCollectionViaCustomerPaymentVoucher", _customerCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CustomerCollectionViaCustomerCreditMemo", _customerCollectionViaCustomerCreditMemo)
			toReturn.Add("DebitMemoPurposeCollectionViaCustomerDebitMemo", _debitMemoPurposeCollectionViaCustomerDebitMemo)
			toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", _employeeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", _employeeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("EmployeeCollectionViaEmployeeDeduction", _employeeCollectionViaEmployeeDeduction)
			toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", _employeeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeeBenefitsCalculation", _employeeCollectionViaEmployeeBenefitsCalculation)
			toReturn.Add("EmployeeCollectionViaEmployeeAddition", _employeeCollectionViaEmployeeAddition)
			toReturn.Add("EmployeeAdditionTypeCollectionViaEmployeeAddition", _employeeAdditionTypeCollectionViaEmployeeAddition)
			toReturn.Add("EmployeeDeductionTypeCollectionViaEmployeeDeduction", _employeeDeductionTypeCollectionViaEmployeeDeduction)
			toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", _employeePurposeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", _employeePurposeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", _employeeSalaryCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PayeeCollectionViaMiscellaneousPayment", _payeeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaCustomerReceiptVoucher", _paymentTypeCollectionViaCustomerReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", _paymentTypeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", _paymentTypeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousRevenue", _paymentTypeCollectionViaMiscellaneousRevenue)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousPayment", _paymentTypeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaCustomerPaymentVoucher", _paymentTypeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PurchaseCollectionViaPurchaseCost", _purchaseCollectionViaPurchaseCost)
			toReturn.Add("PurchaseCostTypeCollectionViaPurchaseCost", _purchaseCostTypeCollectionViaPurchaseCost)
			toReturn.Add("VendorCollectionViaAssetPurchase", _vendorCollectionViaAssetPurchase)
			toReturn.Add("VendorCollectionViaPurchase", _vendorCollectionViaPurchase)
			toReturn.Add("VendorCollectionViaServicePurchase", _vendorCollectionViaServicePurchase)
			toReturn.Add("VendorCollectionViaPurchaseReturn", _vendorCollectionViaPurchaseReturn)
			toReturn.Add("VendorCollectionViaPurchaseOrder", _vendorCollectionViaPurchaseOrder)
			toReturn.Add("VendorCollectionViaPurchaseCost", _vendorCollectionViaPurchaseCost)
			toReturn.Add("WarehouseCollectionViaPurchase", _warehouseCollectionViaPurchase)
			toReturn.Add("WarehouseCollectionViaAssetPurchase", _warehouseCollectionViaAssetPurchase)
			toReturn.Add("WarehouseCollectionViaPurchaseReturn", _warehouseCollectionViaPurchaseReturn)
			toReturn.Add("WarehouseCollectionViaPurchaseOrder", _warehouseCollectionViaPurchaseOrder)
			' A new dictionary is built on every call. Adding or removing entries in the returned
			' dictionary does not change which members this entity has.
			Return toReturn
		End Function


		''' <summary>Initializes the class with the passed in data</summary>
		Protected Overridable Sub InitClassFetch(strCurrencyId As String, validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Unlike InitClassEmpty, this path sets the validator and runs InitClassMembers before
			' Fields is created. Code added to InitClassMembers must therefore not rely on Fields
			' on this path.
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			' Fields must exist before Fetch runs, because the fetch fills this collection using
			' strCurrencyId.
			Me.Fields = Me.CreateFields()


			' The prefetch path is passed through, and the two trailing arguments are left as
			' Nothing. For example, if strCurrencyId is "C1" and Fetch returns True, IsNew becomes
			' False and the entity counts as loaded. If no match is found and Fetch returns False,
			' IsNew becomes True and the entity behaves like one made by InitClassEmpty.
			Dim success As Boolean = Me.Fetch(strCurrencyId, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not success

			' OnInitialized runs only after IsNew reflects the fetch result, so the hook sees the
			' final loaded-or-new state.
			Me.OnInitialized()
		End Sub

#End Region

	End Class
End Namespace
