' Turns an EntityType value into a new, empty collection object from the CollectionClasses
' namespace, returned through the IEntityCollection interface so callers can hold any collection
' kind in one variable. The single Shared function keeps no fields or state, so calls are
' independent, need no instance and need no particular order; the Serializable attribute sits on a
' class with no instance data to carry. Dispatch is one Select Case over the enum: each listed
' member builds its matching collection with a parameterless constructor, and any other value
' yields Nothing. A new entity type therefore needs a case here, or requests for it come back as
' Nothing without any error.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses

	''' <summary>Factory to create new, empty collections based on an enum value</summary>
	<Serializable()> _
	Public Class GeneralEntityCollectionFactory
		
		''' <summary>Creates a new, empty entity collection object</summary>
		''' <param name="typeToUse">The type of entity collection object to produce.</param>
		''' <returns>A new, empty entity collection object of the type specified.</returns>
		Public Shared Function Create(ByVal typeToUse As EntityType) As IEntityCollection

		' Visual Basic's Select Case checks the cases from top to bottom and runs only the first
		' match, with no fall-through into the next case, so each branch stands alone; every
		' branch, the Else included, ends in Return, so control never leaves this block by
		' reaching End Select.
		select case typeToUse
			' For example, Create(EntityType.AccountEntity) matches here and hands back a new
			' AccountCollection holding zero items; the order of the cases has no effect on any
			' result because no enum member appears in more than one case.
			case EntityType.AccountEntity
				' Each case declares its own toReturn; Visual Basic scopes a local declared inside
				' a Case block to that block, so the repeated name never clashes with the
				' declarations in the other branches.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection()
				' The variable is typed as IEntityCollection, so the concrete collection is
				' widened before it is returned; callers that need members of AccountCollection
				' itself must cast the result back to that type.
				return toReturn
			case EntityType.AccountChequeEntity
				' The collection class is written with its full namespace even though
				' CollectionClasses is imported, so the name binds to this project's collection
				' type whatever other imported namespaces contain.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection()
				return toReturn
			case EntityType.AssetEntity
				' The collection is built only by its parameterless constructor, so whatever that
				' constructor sets up is all the caller receives; nothing else is configured or
				' attached here.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection()
				return toReturn
			case EntityType.AssetDepreciationEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection()
				return toReturn
			case EntityType.AssetPurchaseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection()
				return toReturn
			case EntityType.AssetPurchaseDetailEntity
				' Header and detail members map to separate collections: AssetPurchaseEntity above
				' gives AssetPurchaseCollection, while AssetPurchaseDetailEntity gives
				' AssetPurchaseDetailCollection here, and the two created objects have no link to
				' each other.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection()
				return toReturn
			case EntityType.AssetStatusEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection()
				return toReturn
			case EntityType.AssetTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection()
				return toReturn
			case EntityType.AssetWasteEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection()
				return toReturn
			case EntityType.AssetWasteDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection()
				return toReturn
			case EntityType.AttachmentEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AttachmentCollection()
				return toReturn
			case EntityType.AuditDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection()
				return toReturn
			case EntityType.AuditMasterEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AuditMasterCollection()
				return toReturn
			case EntityType.AuditTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.AuditTypeCollection()
				return toReturn
			case EntityType.BankEntity
				' Because each call constructs a new object, two calls with BankEntity return two
				' distinct BankCollection instances; items added to one leave the other empty.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection()
				return toReturn
			case EntityType.BankAccountEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection()
				return toReturn
			case EntityType.BankDepositEntity
				' BankDepositEntity, BankDepositCashEntity and BankDepositDetailEntity are three
				' separate members, each mapped to its own collection, so a caller wanting all
				' three kinds must call Create three times.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection()
				return toReturn
			case EntityType.BankDepositCashEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection()
				return toReturn
			case EntityType.BankDepositDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection()
				return toReturn
			case EntityType.BenefitTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection()
				return toReturn
			case EntityType.CashAccountEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection()
				return toReturn
			case EntityType.CategoryEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CategoryCollection()
				return toReturn
			case EntityType.CompanyPreferenceEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CompanyPreferenceCollection()
				return toReturn
			case EntityType.CostCenterEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterCollection()
				return toReturn
			case EntityType.CostCenterAllocationEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection()
				return toReturn
			case EntityType.CreditMemoPurposeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection()
				return toReturn
			case EntityType.CurrencyEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection()
				return toReturn
			case EntityType.CustomerEntity
				' Every case pairs a member with the collection whose name is the member name with
				' Entity replaced by Collection, as CustomerEntity gives CustomerCollection here;
				' that is the pattern to follow when adding a case.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection()
				return toReturn
			case EntityType.CustomerAssetSaleEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection()
				return toReturn
			case EntityType.CustomerAssetSaleDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection()
				return toReturn
			case EntityType.CustomerCreditMemoEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection()
				return toReturn
			case EntityType.CustomerDebitMemoEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection()
				return toReturn
			case EntityType.CustomerDeliveryNoteEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection()
				return toReturn
			case EntityType.CustomerDeliveryNoteDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteDetailCollection()
				return toReturn
			case EntityType.CustomerPaymentVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection()
				return toReturn
			case EntityType.CustomerQuotationEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection()
				return toReturn
			case EntityType.CustomerQuotationDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationDetailCollection()
				return toReturn
			case EntityType.CustomerReceiptVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection()
				return toReturn
			case EntityType.CustomerReturnEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection()
				return toReturn
			case EntityType.CustomerReturnDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection()
				return toReturn
			case EntityType.CustomerSaleEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection()
				return toReturn
			case EntityType.CustomerSaleDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection()
				return toReturn
			case EntityType.CustomerServiceSaleEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection()
				return toReturn
			case EntityType.DebitMemoPurposeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection()
				return toReturn
			case EntityType.DefaultAccountEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection()
				return toReturn
			case EntityType.EmployeeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection()
				return toReturn
			case EntityType.EmployeeAdditionEntity
				' EmployeeAdditionEntity and EmployeeAdditionTypeEntity, like the Deduction pair
				' below, are distinct members with distinct collections; passing one where the
				' other is meant still returns a collection that is not Nothing, so this factory
				' raises no error for such a mix-up.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection()
				return toReturn
			case EntityType.EmployeeAdditionTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection()
				return toReturn
			case EntityType.EmployeeBenefitsCalculationEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection()
				return toReturn
			case EntityType.EmployeeDeductionEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection()
				return toReturn
			case EntityType.EmployeeDeductionTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection()
				return toReturn
			case EntityType.EmployeeDepartmentEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection()
				return toReturn
			case EntityType.EmployeeJobTitleEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection()
				return toReturn
			case EntityType.EmployeeNationalityEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection()
				return toReturn
			case EntityType.EmployeePaymentVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection()
				return toReturn
			case EntityType.EmployeePurposeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection()
				return toReturn
			case EntityType.EmployeeReceiptVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection()
				return toReturn
			case EntityType.EmployeeSalaryEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection()
				return toReturn
			case EntityType.EmployeeSalaryDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection()
				return toReturn
			case EntityType.FinalAccountEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.FinalAccountCollection()
				return toReturn
			case EntityType.FiscalPeriodEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.FiscalPeriodCollection()
				return toReturn
			case EntityType.FiscalYearEntity
				' FiscalYearEntity and FiscalYearCloseEntity share a prefix, but Select Case
				' compares whole enum values, not names, so the longer member is never caught by
				' the shorter one's case.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.FiscalYearCollection()
				return toReturn
			case EntityType.FiscalYearCloseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.FiscalYearCloseCollection()
				return toReturn
			case EntityType.GeneralLedgerEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.GeneralLedgerCollection()
				return toReturn
			case EntityType.InventoryItemEntity
				' The collection comes back empty; filling or filtering it is left to the caller
				' and the collection's own members, since this factory does no loading of any
				' kind.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection()
				return toReturn
			case EntityType.InventoryStockEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection()
				return toReturn
			case EntityType.JournalEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection()
				return toReturn
			case EntityType.JournalDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection()
				return toReturn
			case EntityType.LocationEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection()
				return toReturn
			case EntityType.LogEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.LogCollection()
				return toReturn
			case EntityType.ManufacturerEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection()
				return toReturn
			case EntityType.MiscellaneousExpenseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection()
				return toReturn
			case EntityType.MiscellaneousIncomeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection()
				return toReturn
			case EntityType.MiscellaneousPaymentEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection()
				return toReturn
			case EntityType.MiscellaneousPaymentDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection()
				return toReturn
			case EntityType.MiscellaneousRevenueEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection()
				return toReturn
			case EntityType.MiscellaneousRevenueDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection()
				return toReturn
			case EntityType.PayeeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection()
				return toReturn
			case EntityType.PaymentTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection()
				return toReturn
			case EntityType.PaymentVoucherEntity
				' PaymentVoucherEntity is a separate member from CustomerPaymentVoucherEntity,
				' EmployeePaymentVoucherEntity and VendorPaymentVoucherEntity, and each of the
				' four gets a different collection class.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection()
				return toReturn
			case EntityType.PaymentVoucherDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherDetailCollection()
				return toReturn
			case EntityType.PosEntity
				' PosdetailEntity and PospaymentDetailEntity keep their lowercase letters in both
				' the enum member and the class name; Visual Basic resolves identifiers without
				' regard to case, so PosDetailEntity written elsewhere still binds to the member
				' spelled here.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection()
				return toReturn
			case EntityType.PosdetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection()
				return toReturn
			case EntityType.PospaymentDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection()
				return toReturn
			case EntityType.PurchaseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection()
				return toReturn
			case EntityType.PurchaseCostEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection()
				return toReturn
			case EntityType.PurchaseCostTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection()
				return toReturn
			case EntityType.PurchaseDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection()
				return toReturn
			case EntityType.PurchaseOrderEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection()
				return toReturn
			case EntityType.PurchaseOrderDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection()
				return toReturn
			case EntityType.PurchaseReturnEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection()
				return toReturn
			case EntityType.PurchaseReturnDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection()
				return toReturn
			case EntityType.ReceiptVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection()
				return toReturn
			case EntityType.ReceiptVoucherDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherDetailCollection()
				return toReturn
			case EntityType.RegisterEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.RegisterCollection()
				return toReturn
			case EntityType.RequestForProposalEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection()
				return toReturn
			case EntityType.RequestForProposalDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection()
				return toReturn
			case EntityType.ScreenEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.ScreenCollection()
				return toReturn
			case EntityType.ServicePurchaseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection()
				return toReturn
			case EntityType.StockAdjustmentEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection()
				return toReturn
			case EntityType.StockAdjustmentDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection()
				return toReturn
			case EntityType.StockTransferEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection()
				return toReturn
			case EntityType.StockTransferDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection()
				return toReturn
			case EntityType.StockWasteEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection()
				return toReturn
			case EntityType.StockWasteDetailEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection()
				return toReturn
			case EntityType.SysCounterEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SysCounterCollection()
				return toReturn
			case EntityType.SysMessageEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SysMessageCollection()
				return toReturn
			case EntityType.SysOptionEntity
				' SysOptionEntity and SystemOptionsEntity are separate members that map to
				' separate collections, SysOptionCollection and SystemOptionsCollection, so
				' choosing the wrong one still returns a collection with no error.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SysOptionCollection()
				return toReturn
			case EntityType.SysReportEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SysReportCollection()
				return toReturn
			case EntityType.SysTableLockEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SysTableLockCollection()
				return toReturn
			case EntityType.SystemOptionsEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.SystemOptionsCollection()
				return toReturn
			case EntityType.TransactionEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.TransactionCollection()
				return toReturn
			case EntityType.TransactionTypeEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.TransactionTypeCollection()
				return toReturn
			case EntityType.UnitOfMeasurementEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection()
				return toReturn
			case EntityType.UserEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.UserCollection()
				return toReturn
			case EntityType.VendorEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection()
				return toReturn
			case EntityType.VendorCreditMemoEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.VendorCreditMemoCollection()
				return toReturn
			case EntityType.VendorDebitMemoEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection()
				return toReturn
			case EntityType.VendorPaymentVoucherEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection()
				return toReturn
			case EntityType.VendorReceiptVoucherEntity
				' This branch covers collections of vendor receipt vouchers; a single
				' VendorReceiptVoucherEntity is built by VendorReceiptVoucherEntityFactory
				' instead, whose Create returns IEntity rather than IEntityCollection.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection()
				return toReturn
			case EntityType.WarehouseEntity
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection()
				return toReturn
			case EntityType.WithdrawalEntity
				' WithdrawalEntity is the last listed member; one WithdrawalEntity object comes
				' from WithdrawalEntityFactory, while this case gives the empty
				' WithdrawalCollection that would hold many of them.
				dim toReturn as IEntityCollection = new LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection()
				return toReturn
			' Any value with no case above lands here, including a value converted from an integer
			' that names no enum member, or a member added to EntityType without a matching case
			' here; the result is Nothing rather than an exception.
			case Else
				' Callers must test the result for Nothing before using it, since calling a member
				' on Nothing raises a NullReferenceException at that later point rather than here.
				Return nothing
		end select
		End Function
		
	End Class

End Namespace
