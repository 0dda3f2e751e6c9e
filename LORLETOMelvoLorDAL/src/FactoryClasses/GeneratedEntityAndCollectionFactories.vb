Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace FactoryClasses

	''' <summary>General Factory controller, which will delegate the creation to the appropriate (generated) factory class.</summary>
	<System.Serializable()> _
	Public Class GeneralEntityFactory
		''' <summary>Creates a new IEntity object of the type specified.</summary>
        ''' <param name="entityTypeToCreate">Type of the entity to create. Specied as a LORLETO.MelvoLor.DAL.FactoryClasses.EntityType value.</param>
        ''' <returns>Created entity object or Nothing in case of an unknown entityType (callers have to check this)</returns>
		Public Shared Function Create(ByVal entityTypeToCreate As EntityType) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity
			' There is no Case Else, so this stays Nothing for any value without a matching Case.
			' A new EntityType value needs its own Case below, or Create returns Nothing for it
			' and the EntityFactoryFactory shared constructor fails.
			Dim factoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory = Nothing
			' Every call builds a new factory and a new entity, and nothing is cached here.
			' Callers that only need a factory should use EntityFactoryFactory, which keeps one
			' factory per entity class.
			Select Case entityTypeToCreate
				Case entityType.AccountEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AccountEntityFactory()
				Case entityType.AccountChequeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory()
				Case entityType.AssetEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetEntityFactory()
				Case entityType.AssetDepreciationEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetDepreciationEntityFactory()
				Case entityType.AssetPurchaseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseEntityFactory()
				Case entityType.AssetPurchaseDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseDetailEntityFactory()
				Case entityType.AssetStatusEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetStatusEntityFactory()
				Case entityType.AssetTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetTypeEntityFactory()
				Case entityType.AssetWasteEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory()
				Case entityType.AssetWasteDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteDetailEntityFactory()
				Case entityType.AttachmentEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AttachmentEntityFactory()
				Case entityType.AuditDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AuditDetailEntityFactory()
				Case entityType.AuditMasterEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AuditMasterEntityFactory()
				Case entityType.AuditTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.AuditTypeEntityFactory()
				Case entityType.BankEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory()
				Case entityType.BankAccountEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory()
				Case entityType.BankDepositEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositEntityFactory()
				Case entityType.BankDepositCashEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositCashEntityFactory()
				Case entityType.BankDepositDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositDetailEntityFactory()
				Case entityType.BenefitTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.BenefitTypeEntityFactory()
				Case entityType.CashAccountEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory()
				Case entityType.CategoryEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CategoryEntityFactory()
				Case entityType.CompanyPreferenceEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CompanyPreferenceEntityFactory()
				Case entityType.CostCenterEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterEntityFactory()
				Case entityType.CostCenterAllocationEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterAllocationEntityFactory()
				Case entityType.CreditMemoPurposeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CreditMemoPurposeEntityFactory()
				Case entityType.CurrencyEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory()
				Case entityType.CustomerEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory()
				Case entityType.CustomerAssetSaleEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleEntityFactory()
				Case entityType.CustomerAssetSaleDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleDetailEntityFactory()
				Case entityType.CustomerCreditMemoEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerCreditMemoEntityFactory()
				Case entityType.CustomerDebitMemoEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDebitMemoEntityFactory()
				Case entityType.CustomerDeliveryNoteEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDeliveryNoteEntityFactory()
				Case entityType.CustomerDeliveryNoteDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDeliveryNoteDetailEntityFactory()
				Case entityType.CustomerPaymentVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerPaymentVoucherEntityFactory()
				Case entityType.CustomerQuotationEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerQuotationEntityFactory()
				Case entityType.CustomerQuotationDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerQuotationDetailEntityFactory()
				Case entityType.CustomerReceiptVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReceiptVoucherEntityFactory()
				Case entityType.CustomerReturnEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnEntityFactory()
				Case entityType.CustomerReturnDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnDetailEntityFactory()
				Case entityType.CustomerSaleEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleEntityFactory()
				Case entityType.CustomerSaleDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleDetailEntityFactory()
				Case entityType.CustomerServiceSaleEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.CustomerServiceSaleEntityFactory()
				Case entityType.DebitMemoPurposeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.DebitMemoPurposeEntityFactory()
				Case entityType.DefaultAccountEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.DefaultAccountEntityFactory()
				Case entityType.EmployeeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory()
				Case entityType.EmployeeAdditionEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionEntityFactory()
				Case entityType.EmployeeAdditionTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionTypeEntityFactory()
				Case entityType.EmployeeBenefitsCalculationEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeBenefitsCalculationEntityFactory()
				Case entityType.EmployeeDeductionEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionEntityFactory()
				Case entityType.EmployeeDeductionTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionTypeEntityFactory()
				Case entityType.EmployeeDepartmentEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDepartmentEntityFactory()
				Case entityType.EmployeeJobTitleEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeJobTitleEntityFactory()
				Case entityType.EmployeeNationalityEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory()
				Case entityType.EmployeePaymentVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory()
				Case entityType.EmployeePurposeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory()
				Case entityType.EmployeeReceiptVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeReceiptVoucherEntityFactory()
				Case entityType.EmployeeSalaryEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryEntityFactory()
				Case entityType.EmployeeSalaryDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory()
				Case entityType.FinalAccountEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.FinalAccountEntityFactory()
				Case entityType.FiscalPeriodEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.FiscalPeriodEntityFactory()
				Case entityType.FiscalYearEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.FiscalYearEntityFactory()
				Case entityType.FiscalYearCloseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.FiscalYearCloseEntityFactory()
				Case entityType.GeneralLedgerEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.GeneralLedgerEntityFactory()
				Case entityType.InventoryItemEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.InventoryItemEntityFactory()
				Case entityType.InventoryStockEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.InventoryStockEntityFactory()
				Case entityType.JournalEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.JournalEntityFactory()
				Case entityType.JournalDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.JournalDetailEntityFactory()
				Case entityType.LocationEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.LocationEntityFactory()
				Case entityType.LogEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.LogEntityFactory()
				Case entityType.ManufacturerEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.ManufacturerEntityFactory()
				Case entityType.MiscellaneousExpenseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousExpenseEntityFactory()
				Case entityType.MiscellaneousIncomeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousIncomeEntityFactory()
				Case entityType.MiscellaneousPaymentEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentEntityFactory()
				Case entityType.MiscellaneousPaymentDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentDetailEntityFactory()
				Case entityType.MiscellaneousRevenueEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueEntityFactory()
				Case entityType.MiscellaneousRevenueDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueDetailEntityFactory()
				Case entityType.PayeeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory()
				Case entityType.PaymentTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory()
				Case entityType.PaymentVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherEntityFactory()
				Case entityType.PaymentVoucherDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherDetailEntityFactory()
				Case entityType.PosEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PosEntityFactory()
				Case entityType.PosdetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PosdetailEntityFactory()
				Case entityType.PospaymentDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PospaymentDetailEntityFactory()
				Case entityType.PurchaseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseEntityFactory()
				Case entityType.PurchaseCostEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseCostEntityFactory()
				Case entityType.PurchaseCostTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseCostTypeEntityFactory()
				Case entityType.PurchaseDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseDetailEntityFactory()
				Case entityType.PurchaseOrderEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseOrderEntityFactory()
				Case entityType.PurchaseOrderDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseOrderDetailEntityFactory()
				Case entityType.PurchaseReturnEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseReturnEntityFactory()
				Case entityType.PurchaseReturnDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseReturnDetailEntityFactory()
				Case entityType.ReceiptVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherEntityFactory()
				Case entityType.ReceiptVoucherDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherDetailEntityFactory()
				Case entityType.RegisterEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.RegisterEntityFactory()
				Case entityType.RequestForProposalEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.RequestForProposalEntityFactory()
				Case entityType.RequestForProposalDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.RequestForProposalDetailEntityFactory()
				Case entityType.ScreenEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.ScreenEntityFactory()
				Case entityType.ServicePurchaseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.ServicePurchaseEntityFactory()
				Case entityType.StockAdjustmentEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentEntityFactory()
				Case entityType.StockAdjustmentDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockAdjustmentDetailEntityFactory()
				Case entityType.StockTransferEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockTransferEntityFactory()
				Case entityType.StockTransferDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockTransferDetailEntityFactory()
				Case entityType.StockWasteEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockWasteEntityFactory()
				Case entityType.StockWasteDetailEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.StockWasteDetailEntityFactory()
				Case entityType.SysCounterEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SysCounterEntityFactory()
				Case entityType.SysMessageEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SysMessageEntityFactory()
				Case entityType.SysOptionEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SysOptionEntityFactory()
				Case entityType.SysReportEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SysReportEntityFactory()
				Case entityType.SysTableLockEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SysTableLockEntityFactory()
				Case entityType.SystemOptionsEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.SystemOptionsEntityFactory()
				Case entityType.TransactionEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.TransactionEntityFactory()
				Case entityType.TransactionTypeEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.TransactionTypeEntityFactory()
				Case entityType.UnitOfMeasurementEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.UnitOfMeasurementEntityFactory()
				Case entityType.UserEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.UserEntityFactory()
				Case entityType.VendorEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory()
				Case entityType.VendorCreditMemoEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.VendorCreditMemoEntityFactory()
				Case entityType.VendorDebitMemoEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.VendorDebitMemoEntityFactory()
				Case entityType.VendorPaymentVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.VendorPaymentVoucherEntityFactory()
				Case entityType.VendorReceiptVoucherEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.VendorReceiptVoucherEntityFactory()
				Case entityType.WarehouseEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory()
				Case entityType.WithdrawalEntity
					factoryToUse = new LORLETO.MelvoLor.DAL.FactoryClasses.WithdrawalEntityFactory()
			End Select
			' This stays Nothing unless a factory was chosen above. The Nothing return is the
			' signal callers must check, as the summary of Create states.
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
			' This guard turns an unmatched value into the documented Nothing result rather than a
			' NullReferenceException from calling Create on Nothing.
			If (Not factoryToUse Is Nothing) Then
				' A factory is used for exactly one entity and then dropped, so the returned
				' entity is the only object the caller keeps from this call.
				toReturn = factoryToUse.Create()
			End If
			
			Return toReturn
		End Function
		
	End Class
	
	''' <summary>General Factory controller, which will provide a IEntityFactory instance through a lookup table.</summary>
	<System.Serializable()> _
	Public Class EntityFactoryFactory
		''' <summary>inits the EntityFactoryFactory</summary>
		Shared Sub New()
			' The map is filled only in this shared constructor and is only read afterwards, so
			' every GetFactory call sees the same complete set of factories.
			_factoryPerType = New Dictionary(Of Type, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)()
			Dim allEntityTypeValues As Array = [Enum].GetValues(GetType(EntityType))
			Dim toPersist As SD.LLBLGen.Pro.ORMSupportClasses.IEntity
			' This runs once, before the first use of the class. It builds one entity and asks it
			' for its factory for every value in the enum, so start-up cost grows with the number
			' of entity kinds added to EntityType.
			For Each entityTypeValue As Integer In allEntityTypeValues
				' The Integer from the enum array is cast back to EntityType so that Create sees
				' the same Select Case as any other caller. The shared constructor therefore
				' registers exactly the classes that Create can build.
				toPersist = GeneralEntityFactory.Create(CType(entityTypeValue, EntityType))
				' Each EntityType value must map to its own distinct entity class. If two values
				' produce the same class, Dictionary.Add throws. If Create has no Case for a
				' value, it returns Nothing and GetType throws here. Either failure aborts this
				' shared constructor, and every later use of EntityFactoryFactory then raises a
				' TypeInitializationException instead of returning Nothing.
				_factoryPerType.Add(toPersist.GetType(), toPersist.GetEntityFactory())
			Next
		End Sub
		
		''' <summary>Gets the factory associated with the Entity type which is the same as the type of the Entity specified, if any.</summary>
        ''' <param name="typeOfEntity">The type of the entity for which the factory is requested.</param>
        ''' <returns>The requested factory or Nothing in case of an unknown entity type</returns>
		Public Overloads Shared Function [GetFactory](ByVal typeOfEntity As Type) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory = Nothing
			' The lookup uses the exact runtime type that each entity reported in the shared
			' constructor. A base class, an interface or any type not in the map yields Nothing
			' rather than a related factory. A Nothing argument makes TryGetValue throw
			' ArgumentNullException.
			EntityFactoryFactory._factoryPerType.TryGetValue(typeOfEntity, toReturn)
			Return toReturn
		End Function
		
		''' <summary>Gets the factory associated with the Entity type specified, if any.</summary>
        ''' <param name="typeOfEntity">The type of the entity for which the factory is requested, as a value of the LORLETO.MelvoLor.DAL.FactoryClasses.EntityType enum.</param>
        ''' <returns>The requested factory or Nothing in case of an unknown entity type</returns>
		Public Overloads Shared Function [GetFactory](ByVal typeOfEntity As EntityType) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			' This creates a throwaway entity only to learn its runtime type, so each call
			' allocates one factory and one entity before the lookup. If Create has no Case for
			' the value, it returns Nothing and the GetType call throws NullReferenceException at
			' this point.
			Return EntityFactoryFactory.GetFactory(GeneralEntityFactory.Create(typeOfEntity).GetType())
		End Function
		Private Shared _factoryPerType As Dictionary(Of Type, SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
	End Class
	
	''' <summary>Implementation of the ElementCreator Factory.</summary>
	Public Class ElementCreator
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.ElementCreatorBase
		Implements SD.LLBLGen.Pro.ORMSupportClasses.IElementCreator
		
		''' <summary>Gets a specific IEntityFactory instance which can create entities of the type specified</summary>
		''' <param name="entityTypeValue">The int value of the entity enum value of the entity to get the factory for.</param>
        ''' <returns>Factory capable of producing entities of the requested type.
		''' <br/><ul><li>Note 1: Passing in a non-existent enum value will throw an exception.</li>
		''' <li>Note 2: Passing in an unknown (but existent in the enum) entity type will return a Nothing reference</li></ul></returns>
        ''' <remarks>Consumer of this interface is responsible for casting the returned factory to the proper type.</remarks>
		Public Overloads Function GetFactory(ByVal entityTypeValue As Integer) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory Implements SD.LLBLGen.Pro.ORMSupportClasses.IElementCreator.GetFactory
			' GetFactoryImpl is declared to return IEntityFactoryCore, but both overrides below
			' return the IEntityFactory held by EntityFactoryFactory. The cast therefore never
			' fails, and a Nothing result passes through as Nothing.
			Return CType(Me.GetFactoryImpl(entityTypeValue), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		End Function
		
		''' <summary>Gets a specific IEntityFactory instance which can create entities of the type specified</summary>
		''' <param name="typeOfEntity">The type of the entity to get the factory for.</param>
        ''' <returns>Factory capable of producing entities of the requested type.
		''' <br/><ul><li>Note: Passing in an unknown (but existent in the enum) entity type will return a Nothing reference</li></ul></returns>
        ''' <remarks>Consumer of this interface is responsible for casting the returned factory to the proper type.</remarks>
		Public Overloads Function GetFactory(ByVal typeOfEntity As Type) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory Implements SD.LLBLGen.Pro.ORMSupportClasses.IElementCreator.GetFactory
			' Both the narrowing cast and the Nothing result behave as in the integer overload. A
			' Nothing typeOfEntity reaches Dictionary.TryGetValue and throws ArgumentNullException
			' there.
			Return CType(Me.GetFactoryImpl(typeOfEntity), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		End Function
		
		''' <summary>Creates a new instance of a IEntityFields implementing object, which is capable of holding a resultset of a query. It
		''' is meant for pure regular non-entity/non-typedview resultset loading, where the number of fields are user- and query specified. Used
		''' in combination with Dynamic Lists.</summary>
		''' <param name="numberOfFields">The amount of fields the object has to be able to hold.</param>
		''' <returns>A new, ready to use instance implementing IEntityFields</returns>
		Public Function CreateResultsetFields(ByVal numberOfFields As Integer) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields Implements SD.LLBLGen.Pro.ORMSupportClasses.IElementCreator.CreateResultsetFields
			' The returned object holds exactly numberOfFields fields, as given by the caller. The
			' count must match the number of fields the caller defines for the query. For example,
			' a list projecting a name, a date and an amount needs 3.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.ResultsetFields(numberOfFields)
		End Function
		
		''' <summary>Creates a new TypedListDAO instance, for loading of Projection (typedlist) resultsets.</summary>
		''' <returns>ready to use TypedListDAO</returns>
		Public Function GetTypedListDao() As SD.LLBLGen.Pro.ORMSupportClasses.IDao Implements SD.LLBLGen.Pro.ORMSupportClasses.IElementCreator.GetTypedListDao
			' A new DAO is returned on every call, so no state is shared between two typed-list
			' loads.
			Return New LORLETO.MelvoLor.DAL.DaoClasses.TypedListDAO()
		End Function
		
		''' <summary>Creates a new IDynamicRelation object</summary>
		''' <param name="leftOperand">The left operand in the join clause, which can be both an entity name or a derived table definition.</param>
		''' <returns>IDynamicRelation implementing object</returns>
		Public Overrides Function CreateDynamicRelation(ByVal leftOperand As SD.LLBLGen.Pro.ORMSupportClasses.DerivedTableDefinition) As SD.LLBLGen.Pro.ORMSupportClasses.IDynamicRelation
			' The derived table definition is passed through unchanged. Unlike the overloads that
			' take names, nothing is parsed against EntityType here, so no entity-name exception
			' can come from this call.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.DynamicRelation(leftOperand)
		End Function
		
		''' <summary>Creates a new IDynamicRelation object</summary>
		''' <param name="leftOperand">The left operand in the join clause, which can be both an entity name or a derived table definition.</param>
		''' <param name="joinType">The type of the join between left operand and right operand.</param>
		''' <param name="rightOperand">The right operand in the join clause, which can be both an entity name or a derived table definition.</param>
		''' <param name="onClause">the on clause for the relation between left and right operand</param>
		''' <returns>IDynamicRelation implementing object</returns>
		Public Overrides Function CreateDynamicRelation(ByVal leftOperand As SD.LLBLGen.Pro.ORMSupportClasses.DerivedTableDefinition, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperand As SD.LLBLGen.Pro.ORMSupportClasses.DerivedTableDefinition, ByVal onClause As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As SD.LLBLGen.Pro.ORMSupportClasses.IDynamicRelation
			' Both operands and the on clause are handed over as given, and no name lookup is
			' done. The join type applies from leftOperand to rightOperand, so swapping the
			' operands changes the meaning of a left or right join.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.DynamicRelation(leftOperand, joinType, rightOperand, onClause)
		End Function
		
		''' <summary>Creates a new IDynamicRelation object</summary>
		''' <param name="leftOperand">The left operand in the join clause, which can be both an entity name or a derived table definition.</param>
		''' <param name="joinType">The type of the join between left operand and right operand.</param>
		''' <param name="rightOperandEntityName">Name of the entity for the right operand of the relation to create.</param>
		''' <param name="aliasRightOperand">the alias for the right operand</param>
		''' <param name="onClause">the on clause for the relation between left and right operand</param>
		''' <returns>IDynamicRelation implementing object</returns>
		Public Overrides Function CreateDynamicRelation(ByVal leftOperand As SD.LLBLGen.Pro.ORMSupportClasses.DerivedTableDefinition, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperandEntityName As String, ByVal aliasRightOperand As String, ByVal onClause As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As SD.LLBLGen.Pro.ORMSupportClasses.IDynamicRelation
			' Enum.Parse is called with ignoreCase set to False. The string must therefore match
			' an EntityType member exactly, including case and the Entity suffix. For example,
			' "CustomerEntity" parses but "Customer" or "customerentity" throws ArgumentException,
			' and a Nothing name throws ArgumentNullException.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.DynamicRelation(leftOperand, joinType, CType([Enum].Parse(GetType(EntityType), rightOperandEntityName, False), EntityType), aliasRightOperand, onClause)
		End Function
		
		''' <summary>Creates a new IDynamicRelation object</summary>
		''' <param name="leftOperandEntityName">Name of the entity for the left operand of the relation to create.</param>
		''' <param name="joinType">The type of the join between left operand and right operand.</param>
		''' <param name="rightOperandEntityName">Name of the entity for the right operand of the relation to create.</param>
		''' <param name="aliasLeftOperand">the alias for the left operand</param>
		''' <param name="aliasRightOperand">the alias for the right operand</param>
		''' <param name="onClause">the on clause for the relation between left and right operand</param>
		''' <returns>IDynamicRelation implementing object</returns>
		Public Overrides Function CreateDynamicRelation(ByVal leftOperandEntityName As String, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperandEntityName As String, ByVal aliasLeftOperand As String, ByVal aliasRightOperand As String, ByVal onClause As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As SD.LLBLGen.Pro.ORMSupportClasses.IDynamicRelation
			' The left name is parsed before the right name, so a bad left name throws before the
			' right one is examined. Both names follow the same exact, case-sensitive rule as the
			' overload above. The aliases and onClause are passed through unchanged.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.DynamicRelation(CType([Enum].Parse(GetType(EntityType), leftOperandEntityName, False), EntityType), joinType, CType([Enum].Parse(GetType(EntityType), rightOperandEntityName, False), EntityType), aliasLeftOperand, aliasRightOperand, onClause)
		End Function
		
		''' <summary>Returns an implementation of the IInheritanceInfoProvider interface, used by the ObjectMaterializer, for (m:n) related entity 
		''' (sub) type resolution. Returns a singleton instance.</summary>
		''' <returns>the singleton instance.</returns>
		Public Overrides Function ObtainInheritanceInfoProviderInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			' This returns the same provider instance on every call, so repeated calls from the
			' materializer create nothing new.
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Gets a specific IEntityFactory instance which can create entities of the type specified</summary>
		''' <param name="entityTypeValue">The int value of the entity enum value of the entity to get the factory for.</param>
        ''' <returns>Factory capable of producing entities of the requested type.
		''' <br/><ul><li>Note 1: Passing in a non-existent enum value will throw an exception.</li>
		''' <li>Note 2: Passing in an unknown (but existent in the enum) entity type will return a Nothing reference</li></ul></returns>
        ''' <remarks>Consumer of this interface is responsible for casting the returned factory to the proper type.</remarks>
		Protected Overrides Function GetFactoryImpl(ByVal entityTypeValue As Integer) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactoryCore
            ' CType does not check that the integer names an enum member. An integer with no
            ' member matches no Case in Create, and the GetType call in GetFactory(EntityType)
            ' then throws. This is the exception described in Note 1.
            Return EntityFactoryFactory.GetFactory(CType(entityTypeValue, EntityType))
		End Function
		
		''' <summary>Gets a specific IEntityFactory instance which can create entities of the type specified</summary>
		''' <param name="typeOfEntity">The type of the entity to get the factory for.</param>
        ''' <returns>Factory capable of producing entities of the requested type.
		''' <br/><ul><li>Note: Passing in an unknown (but existent in the enum) entity type will return a Nothing reference</li></ul></returns>
        ''' <remarks>Consumer of this interface is responsible for casting the returned factory to the proper type.</remarks>
		Protected Overrides Function GetFactoryImpl(ByVal typeOfEntity As Type) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactoryCore
			' This goes straight to the dictionary lookup, with no throwaway entity as in the
			' integer path. It is the cheaper route when the entity class is already known, and it
			' returns Nothing for any type that is not in the map.
			Return EntityFactoryFactory.GetFactory(typeOfEntity)
		End Function
	End Class
End Namespace
