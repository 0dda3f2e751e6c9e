' Builds the field collections that describe the data-access layer's entities and typed views, in
' two different ways. For an entity, CreateEntityFieldsObject turns the EntityType value into a
' name string and asks the shared field info provider for that entity's fields, handing it the
' shared inheritance and persistence info providers. CreateFields does a similar name-based lookup
' but returns a plain array. For a typed view, CreateTypedViewEntityFieldsObject dispatches to one
' private builder per view. Each builder allocates a fixed-size EntityFields and fills it slot by
' slot, casting the loop counter to that view's field index enum. All members are Shared and no
' state is kept between calls, so calls can come in any order.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace FactoryClasses

	
	''' <summary>Factory class to produce EntityFields objects. This class should not be instantiated.</summary>
	Public Class EntityFieldsFactory
		''' <summary>
		''' Private and empty so that no instance can be created; every member is Shared, so callers
		''' use the class name directly.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>Creates a new EntityFields object for the entity of type entityType</summary>
		''' <param name="relatedEntityType">Type of EntityFields object to create.</param>
		Public Shared Function CreateEntityFieldsObject(ByVal relatedEntityType As EntityType) As IEntityFields
			' Starts as Nothing and stays Nothing if relatedEntityType matches no Case below, for
			' example an integer cast to EntityType that is outside the enum's members. The caller
			' then receives Nothing rather than an exception.
			Dim toReturn As IEntityFields = Nothing
			' The three providers are fetched through their GetInstance methods on every call.
			' They are then passed unchanged to the lookup in every branch, so only the name
			' string differs from one Case to the next.
			Dim inheritanceInfoProvider As IInheritanceInfoProvider = InheritanceInfoProviderSingleton.GetInstance()
			Dim fieldInfoProvider As IFieldInfoProvider = FieldInfoProviderSingleton.GetInstance()
			Dim persistenceInfoProvider As IPersistenceInfoProvider = PersistenceInfoProviderSingleton.GetInstance()
			' Here entityType names the EntityType enum, because Visual Basic ignores case; it is
			' not a local variable. Each Case passes its enum member's own name as the lookup key,
			' so EntityType.AccountEntity looks up "AccountEntity". Nothing ties the string to the
			' enum member at compile time. Adding an entity means adding a Case with a matching
			' string, and renaming one means changing both the member and the string.
			Select Case relatedEntityType
				Case entityType.AccountEntity
					' GetEntityFields receives the inheritance provider, the persistence provider
					' and the entity name. Its result is stored as is, with no copy or further
					' setup in this method.
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AccountEntity")
				Case entityType.AccountChequeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AccountChequeEntity")
				Case entityType.AssetEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetEntity")
				Case entityType.AssetDepreciationEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetDepreciationEntity")
				Case entityType.AssetPurchaseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetPurchaseEntity")
				Case entityType.AssetPurchaseDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetPurchaseDetailEntity")
				Case entityType.AssetStatusEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetStatusEntity")
				Case entityType.AssetTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetTypeEntity")
				Case entityType.AssetWasteEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetWasteEntity")
				Case entityType.AssetWasteDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AssetWasteDetailEntity")
				Case entityType.AttachmentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AttachmentEntity")
				Case entityType.AuditDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AuditDetailEntity")
				Case entityType.AuditMasterEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AuditMasterEntity")
				Case entityType.AuditTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "AuditTypeEntity")
				Case entityType.BankEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BankEntity")
				Case entityType.BankAccountEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BankAccountEntity")
				Case entityType.BankDepositEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BankDepositEntity")
				Case entityType.BankDepositCashEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BankDepositCashEntity")
				Case entityType.BankDepositDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BankDepositDetailEntity")
				Case entityType.BenefitTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "BenefitTypeEntity")
				Case entityType.CashAccountEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CashAccountEntity")
				Case entityType.CategoryEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CategoryEntity")
				Case entityType.CompanyPreferenceEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CompanyPreferenceEntity")
				Case entityType.CostCenterEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CostCenterEntity")
				Case entityType.CostCenterAllocationEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CostCenterAllocationEntity")
				Case entityType.CreditMemoPurposeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CreditMemoPurposeEntity")
				Case entityType.CurrencyEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CurrencyEntity")
				Case entityType.CustomerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerEntity")
				Case entityType.CustomerAssetSaleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerAssetSaleEntity")
				Case entityType.CustomerAssetSaleDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerAssetSaleDetailEntity")
				Case entityType.CustomerCreditMemoEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerCreditMemoEntity")
				Case entityType.CustomerDebitMemoEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerDebitMemoEntity")
				Case entityType.CustomerDeliveryNoteEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerDeliveryNoteEntity")
				Case entityType.CustomerDeliveryNoteDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerDeliveryNoteDetailEntity")
				Case entityType.CustomerPaymentVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerPaymentVoucherEntity")
				Case entityType.CustomerQuotationEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerQuotationEntity")
				Case entityType.CustomerQuotationDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerQuotationDetailEntity")
				Case entityType.CustomerReceiptVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerReceiptVoucherEntity")
				Case entityType.CustomerReturnEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerReturnEntity")
				Case entityType.CustomerReturnDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerReturnDetailEntity")
				Case entityType.CustomerSaleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerSaleEntity")
				Case entityType.CustomerSaleDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerSaleDetailEntity")
				Case entityType.CustomerServiceSaleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "CustomerServiceSaleEntity")
				Case entityType.DebitMemoPurposeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "DebitMemoPurposeEntity")
				Case entityType.DefaultAccountEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "DefaultAccountEntity")
				Case entityType.EmployeeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeEntity")
				Case entityType.EmployeeAdditionEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeAdditionEntity")
				Case entityType.EmployeeAdditionTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeAdditionTypeEntity")
				Case entityType.EmployeeBenefitsCalculationEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeBenefitsCalculationEntity")
				Case entityType.EmployeeDeductionEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeDeductionEntity")
				Case entityType.EmployeeDeductionTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeDeductionTypeEntity")
				Case entityType.EmployeeDepartmentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeDepartmentEntity")
				Case entityType.EmployeeJobTitleEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeJobTitleEntity")
				Case entityType.EmployeeNationalityEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeNationalityEntity")
				Case entityType.EmployeePaymentVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeePaymentVoucherEntity")
				Case entityType.EmployeePurposeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeePurposeEntity")
				Case entityType.EmployeeReceiptVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeReceiptVoucherEntity")
				Case entityType.EmployeeSalaryEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeSalaryEntity")
				Case entityType.EmployeeSalaryDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "EmployeeSalaryDetailEntity")
				Case entityType.FinalAccountEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "FinalAccountEntity")
				Case entityType.FiscalPeriodEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "FiscalPeriodEntity")
				Case entityType.FiscalYearEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "FiscalYearEntity")
				Case entityType.FiscalYearCloseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "FiscalYearCloseEntity")
				Case entityType.GeneralLedgerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "GeneralLedgerEntity")
				Case entityType.InventoryItemEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "InventoryItemEntity")
				Case entityType.InventoryStockEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "InventoryStockEntity")
				Case entityType.JournalEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "JournalEntity")
				Case entityType.JournalDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "JournalDetailEntity")
				Case entityType.LocationEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "LocationEntity")
				Case entityType.LogEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "LogEntity")
				Case entityType.ManufacturerEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "ManufacturerEntity")
				Case entityType.MiscellaneousExpenseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousExpenseEntity")
				Case entityType.MiscellaneousIncomeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousIncomeEntity")
				Case entityType.MiscellaneousPaymentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousPaymentEntity")
				Case entityType.MiscellaneousPaymentDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousPaymentDetailEntity")
				Case entityType.MiscellaneousRevenueEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousRevenueEntity")
				Case entityType.MiscellaneousRevenueDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "MiscellaneousRevenueDetailEntity")
				Case entityType.PayeeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PayeeEntity")
				Case entityType.PaymentTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PaymentTypeEntity")
				Case entityType.PaymentVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PaymentVoucherEntity")
				Case entityType.PaymentVoucherDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PaymentVoucherDetailEntity")
				Case entityType.PosEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PosEntity")
				' The key is the literal text, so "PosdetailEntity" and "PospaymentDetailEntity"
				' must keep exactly this spelling to stay in step with the enum members they stand
				' beside.
				Case entityType.PosdetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PosdetailEntity")
				Case entityType.PospaymentDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PospaymentDetailEntity")
				Case entityType.PurchaseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseEntity")
				Case entityType.PurchaseCostEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseCostEntity")
				Case entityType.PurchaseCostTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseCostTypeEntity")
				Case entityType.PurchaseDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseDetailEntity")
				Case entityType.PurchaseOrderEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseOrderEntity")
				Case entityType.PurchaseOrderDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseOrderDetailEntity")
				Case entityType.PurchaseReturnEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseReturnEntity")
				Case entityType.PurchaseReturnDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "PurchaseReturnDetailEntity")
				Case entityType.ReceiptVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "ReceiptVoucherEntity")
				Case entityType.ReceiptVoucherDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "ReceiptVoucherDetailEntity")
				Case entityType.RegisterEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "RegisterEntity")
				Case entityType.RequestForProposalEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "RequestForProposalEntity")
				Case entityType.RequestForProposalDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "RequestForProposalDetailEntity")
				Case entityType.ScreenEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "ScreenEntity")
				Case entityType.ServicePurchaseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "ServicePurchaseEntity")
				Case entityType.StockAdjustmentEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockAdjustmentEntity")
				Case entityType.StockAdjustmentDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockAdjustmentDetailEntity")
				Case entityType.StockTransferEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockTransferEntity")
				Case entityType.StockTransferDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockTransferDetailEntity")
				Case entityType.StockWasteEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockWasteEntity")
				Case entityType.StockWasteDetailEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "StockWasteDetailEntity")
				Case entityType.SysCounterEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SysCounterEntity")
				Case entityType.SysMessageEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SysMessageEntity")
				Case entityType.SysOptionEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SysOptionEntity")
				Case entityType.SysReportEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SysReportEntity")
				Case entityType.SysTableLockEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SysTableLockEntity")
				Case entityType.SystemOptionsEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "SystemOptionsEntity")
				Case entityType.TransactionEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "TransactionEntity")
				Case entityType.TransactionTypeEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "TransactionTypeEntity")
				Case entityType.UnitOfMeasurementEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "UnitOfMeasurementEntity")
				Case entityType.UserEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "UserEntity")
				Case entityType.VendorEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "VendorEntity")
				Case entityType.VendorCreditMemoEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "VendorCreditMemoEntity")
				Case entityType.VendorDebitMemoEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "VendorDebitMemoEntity")
				Case entityType.VendorPaymentVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "VendorPaymentVoucherEntity")
				Case entityType.VendorReceiptVoucherEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "VendorReceiptVoucherEntity")
				Case entityType.WarehouseEntity
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "WarehouseEntity")
				Case entityType.WithdrawalEntity
					' Any EntityType member without a Case of its own, including one added later
					' to the enum, falls through this Select and yields Nothing until a branch is
					' written for it.
					toReturn = fieldInfoProvider.GetEntityFields(inheritanceInfoProvider, persistenceInfoProvider, "WithdrawalEntity")
			End Select
			
			' Returns either the provider's result or Nothing. No check is made here, so a caller
			' that uses the result directly will hit a null reference for an unmapped type.
			Return toReturn
		End Function

		''' <summary>Creates the array of fields for the entity with the specified name.</summary>
		Friend Shared Function CreateFields(ByVal entityName As String) As IEntityFieldCore()
			' Unlike CreateEntityFieldsObject, this takes the entity name as a free string and
			' passes only the persistence provider, with no inheritance provider. It returns an
			' array of IEntityFieldCore rather than an IEntityFields collection. The name is
			' forwarded unchecked, so it has to be one the field info provider knows, such as
			' "AccountEntity". Friend limits callers to this assembly.
			Return FieldInfoProviderSingleton.GetInstance().GetEntityFieldsArray(entityName, PersistenceInfoProviderSingleton.GetInstance())
		End Function
		
		''' <summary>Creates a new EntityFields object for the Typed View of type typedViewType</summary>
		''' <param name="relatedTypedViewType">Type of EntityFields object to create.</param>
		Public Shared Function CreateTypedViewEntityFieldsObject(ByVal relatedTypedViewType As TypedViewType) As IEntityFields
			' Nothing is returned for a TypedViewType value that has no Case below.
			Dim toReturn As IEntityFields = Nothing
			' typedViewType names the TypedViewType enum, as in the entity switch. Typed view
			' fields are not fetched from the provider by name. Instead each Case calls a private
			' builder in this class that constructs the collection one field index at a time.
			Select Case relatedTypedViewType
				Case typedViewType.AuditTypedView
					toReturn = EntityFieldsFactory.CreateAuditTypedViewEntityFields()
				Case typedViewType.BankAccountRegisterTypedView
					toReturn = EntityFieldsFactory.CreateBankAccountRegisterTypedViewEntityFields()
				Case typedViewType.BankReconciliationTypedView
					toReturn = EntityFieldsFactory.CreateBankReconciliationTypedViewEntityFields()
				Case typedViewType.CashAccountRegisterTypedView
					toReturn = EntityFieldsFactory.CreateCashAccountRegisterTypedViewEntityFields()
				Case typedViewType.CostCenterStatementTypedView
					toReturn = EntityFieldsFactory.CreateCostCenterStatementTypedViewEntityFields()
				Case typedViewType.CustomerAllocationTypedView
					toReturn = EntityFieldsFactory.CreateCustomerAllocationTypedViewEntityFields()
				Case typedViewType.CustomerDebtAgingTypedView
					toReturn = EntityFieldsFactory.CreateCustomerDebtAgingTypedViewEntityFields()
				Case typedViewType.EmployeeAllocationTypedView
					toReturn = EntityFieldsFactory.CreateEmployeeAllocationTypedViewEntityFields()
				Case typedViewType.GetAccountCountTypedView
					toReturn = EntityFieldsFactory.CreateGetAccountCountTypedViewEntityFields()
				Case typedViewType.LookupListTypedView
					toReturn = EntityFieldsFactory.CreateLookupListTypedViewEntityFields()
				Case typedViewType.PostStatusTypedView
					toReturn = EntityFieldsFactory.CreatePostStatusTypedViewEntityFields()
				Case typedViewType.StockLogTypedView
					toReturn = EntityFieldsFactory.CreateStockLogTypedViewEntityFields()
				Case typedViewType.TransactionByItemTypedView
					toReturn = EntityFieldsFactory.CreateTransactionByItemTypedViewEntityFields()
				Case typedViewType.TransactionListTypedView
					toReturn = EntityFieldsFactory.CreateTransactionListTypedViewEntityFields()
				Case typedViewType.TransactionUnionTypedView
					toReturn = EntityFieldsFactory.CreateTransactionUnionTypedViewEntityFields()
				Case typedViewType.UndepositedPaymentsTypedView
					toReturn = EntityFieldsFactory.CreateUndepositedPaymentsTypedViewEntityFields()
				Case typedViewType.VendorAllocationTypedView
					toReturn = EntityFieldsFactory.CreateVendorAllocationTypedViewEntityFields()
			End Select
			
			' Each call returns a newly built collection, because every builder allocates its own
			' EntityFields.
			Return toReturn
		End Function

		''' <summary>
		''' Builds the 19 fields of the audit typed view. All builders below share one rule. The
		''' size passed to EntityFields and the loop's upper bound, which is the size minus one,
		''' must agree. The field index enum is also assumed to number its members from 0 to size
		''' minus one, so each counter value maps to exactly one field.
		''' </summary>
		Private Shared Function CreateAuditTypedViewEntityFields() As IEntityFields
			' The size is fixed at 19 and the second argument is Nothing. The field index map
			' comes from the field info provider under the key "TypedView", which every typed view
			' builder here shares.
			Dim toReturn As IEntityFields = New EntityFields(19, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			' Runs i from 0 to 18, which is 19 passes, so every slot gets a field. A smaller bound
			' would leave trailing slots unset, and a larger one would write beyond the 19
			' allocated slots.
			For i = 0 To 18
				' CType turns the integer into an AuditFieldIndex value, so i = 0 gives the field
				' for that enum's first member and i = 18 gives its last.
				' EntityFieldFactory.Create then builds that field for the slot.
				toReturn(i) = EntityFieldFactory.Create(CType(i, AuditFieldIndex))
			Next i
		
			' All 19 slots were filled by the loop, so the collection is returned without further
			' checks.
			Return toReturn
		End Function

		''' <summary>
		''' Builds 10 fields, using EntityFields(10, ...) and i from 0 to 9, each cast to
		''' BankAccountRegisterFieldIndex.
		''' </summary>
		Private Shared Function CreateBankAccountRegisterTypedViewEntityFields() As IEntityFields
			' Changing the count here also means changing the For bound below. For example,
			' growing this view to 11 fields needs EntityFields(11, ...) together with For i = 0
			' To 10.
			Dim toReturn As IEntityFields = New EntityFields(10, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 9
				' The enum in the CType call is what ties these slots to the bank account register
				' view; the count alone does not.
				toReturn(i) = EntityFieldFactory.Create(CType(i, BankAccountRegisterFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 14 fields, with i running from 0 to 13 and each value cast to
		''' BankReconciliationFieldIndex.
		''' </summary>
		Private Shared Function CreateBankReconciliationTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(14, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 13
				toReturn(i) = EntityFieldFactory.Create(CType(i, BankReconciliationFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Has the same size of 10 and the same loop as the bank account register builder. Only the
		''' enum passed to CType differs, and that enum is what selects the cash account register
		''' fields.
		''' </summary>
		Private Shared Function CreateCashAccountRegisterTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(10, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 9
				toReturn(i) = EntityFieldFactory.Create(CType(i, CashAccountRegisterFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 14 fields, with i running from 0 to 13 and each value cast to
		''' CostCenterStatementFieldIndex. It matches the bank reconciliation builder in size only.
		''' </summary>
		Private Shared Function CreateCostCenterStatementTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(14, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 13
				toReturn(i) = EntityFieldFactory.Create(CType(i, CostCenterStatementFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 15 fields, using EntityFields(15, ...) and i from 0 to 14, each cast to
		''' CustomerAllocationFieldIndex.
		''' </summary>
		Private Shared Function CreateCustomerAllocationTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(15, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 14
				toReturn(i) = EntityFieldFactory.Create(CType(i, CustomerAllocationFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 9 fields, the loop running i = 0 to 8 over CustomerDebtAgingFieldIndex. Nine
		''' passes fill all nine slots.
		''' </summary>
		Private Shared Function CreateCustomerDebtAgingTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(9, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 8
				toReturn(i) = EntityFieldFactory.Create(CType(i, CustomerDebtAgingFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 15 fields like the customer allocation builder, but casts each i from 0 to 14 to
		''' EmployeeAllocationFieldIndex.
		''' </summary>
		Private Shared Function CreateEmployeeAllocationTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(15, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 14
				toReturn(i) = EntityFieldFactory.Create(CType(i, EmployeeAllocationFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' The smallest view, with two slots. The loop runs exactly twice, for i = 0 and i = 1, and
		''' each value is cast to GetAccountCountFieldIndex.
		''' </summary>
		Private Shared Function CreateGetAccountCountTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(2, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 1
				toReturn(i) = EntityFieldFactory.Create(CType(i, GetAccountCountFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 7 fields, with i running from 0 to 6 over LookupListFieldIndex.
		''' </summary>
		Private Shared Function CreateLookupListTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(7, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 6
				toReturn(i) = EntityFieldFactory.Create(CType(i, LookupListFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 8 fields, with i running from 0 to 7 over PostStatusFieldIndex.
		''' </summary>
		Private Shared Function CreatePostStatusTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(8, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 7
				toReturn(i) = EntityFieldFactory.Create(CType(i, PostStatusFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 10 fields, with i running from 0 to 9 over StockLogFieldIndex.
		''' </summary>
		Private Shared Function CreateStockLogTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(10, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 9
				toReturn(i) = EntityFieldFactory.Create(CType(i, StockLogFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 9 fields, with i running from 0 to 8 over TransactionByItemFieldIndex.
		''' </summary>
		Private Shared Function CreateTransactionByItemTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(9, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 8
				toReturn(i) = EntityFieldFactory.Create(CType(i, TransactionByItemFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 8 fields, with i running from 0 to 7 over TransactionListFieldIndex. It is the
		''' same size as the post status builder, but the enum differs.
		''' </summary>
		Private Shared Function CreateTransactionListTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(8, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 7
				toReturn(i) = EntityFieldFactory.Create(CType(i, TransactionListFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 10 fields, with i running from 0 to 9 over TransactionUnionFieldIndex.
		''' </summary>
		Private Shared Function CreateTransactionUnionTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(10, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 9
				toReturn(i) = EntityFieldFactory.Create(CType(i, TransactionUnionFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 18 fields. The For bound is 17, one less than the count, because slots are
		''' numbered from 0, and each i is cast to UndepositedPaymentsFieldIndex.
		''' </summary>
		Private Shared Function CreateUndepositedPaymentsTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(18, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 17
				toReturn(i) = EntityFieldFactory.Create(CType(i, UndepositedPaymentsFieldIndex))
			Next i
		
			Return toReturn
		End Function

		''' <summary>
		''' Builds 12 fields, with i running from 0 to 11 over VendorAllocationFieldIndex.
		''' </summary>
		Private Shared Function CreateVendorAllocationTypedViewEntityFields() As IEntityFields
			Dim toReturn As IEntityFields = New EntityFields(12, Nothing, FieldInfoProviderSingleton.GetInstance().GetFieldIndexes("TypedView"))

			Dim i As Integer
			For i = 0 To 11
				toReturn(i) = EntityFieldFactory.Create(CType(i, VendorAllocationFieldIndex))
			Next i
		
			' The last builder returns its filled 12-slot collection to
			' CreateTypedViewEntityFieldsObject, as every builder above does.
			Return toReturn
		End Function

	End Class

End Namespace
