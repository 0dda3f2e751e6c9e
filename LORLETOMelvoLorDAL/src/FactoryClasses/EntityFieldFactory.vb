Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace FactoryClasses

	''' <summary>
	''' Factory class which produces EntityFields objects for a given entity and a given fieldindex.
	''' </summary>
	Public Class EntityFieldFactory

		''' <summary>
		''' The constructor is private so the class cannot be instantiated, since every member is
		''' Shared. Each Create overload returns a New EntityField, so every call yields a distinct
		''' object. Nothing is cached in this class, and both provider singletons are fetched again
		''' on every call. Overloads are chosen by the FieldIndex enum type, so passing an index of
		''' the wrong enum fails at compile time rather than returning another entity's field.
		''' </summary>
		Private Sub New()
		End Sub

		''' Creates a new EntityField object for the AccountEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AccountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The field info must be fetched first because the persistence lookup on the next line
			' needs its ContainingObjectName and Name. The enum value is passed as the field
			' selector, so the numeric value of the AccountFieldIndex member is what picks the
			' field. An integer cast to AccountFieldIndex that matches no member still reaches the
			' provider unchecked. The "AccountEntity" literal must equal the name the field info
			' provider registers, character for character.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AccountEntity", fieldIndex)
			' The persistence lookup is keyed by the ContainingObjectName and Name that the field
			' info reports, not by the "AccountEntity" literal. That keeps both halves of the
			' EntityField describing the same object, even when the field info names a different
			' containing object. If GetFieldInfo returns Nothing, reading
			' fieldInfo.ContainingObjectName throws a NullReferenceException before any
			' EntityField is built. The same two-step pattern repeats in every entity overload
			' below.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AccountChequeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AccountChequeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AccountChequeEntity" must match the registered entity name; the
			' AccountChequeFieldIndex member's numeric value picks the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AccountChequeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetEntity" must match the registered name; the AssetFieldIndex value selects the
			' field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetDepreciationEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetDepreciationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetDepreciationEntity" must match the registered name; the
			' AssetDepreciationFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetDepreciationEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetPurchaseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetPurchaseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetPurchaseEntity" is a distinct key from "AssetPurchaseDetailEntity"; the
			' AssetPurchaseFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetPurchaseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetPurchaseDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetPurchaseDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetPurchaseDetailEntity" must match the registered name; the
			' AssetPurchaseDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetPurchaseDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetStatusEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetStatusFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetStatusEntity" must match the registered name; the AssetStatusFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetStatusEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetTypeEntity" must match the registered name; the AssetTypeFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetWasteEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetWasteFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetWasteEntity" is a distinct key from "AssetWasteDetailEntity"; the
			' AssetWasteFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetWasteEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AssetWasteDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AssetWasteDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AssetWasteDetailEntity" must match the registered name; the
			' AssetWasteDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AssetWasteDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AttachmentEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AttachmentFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AttachmentEntity" must match the registered name; the AttachmentFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AttachmentEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AuditDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AuditDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AuditDetailEntity" must match the registered name; its index type is
			' AuditDetailFieldIndex, not the view's AuditFieldIndex.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AuditDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AuditMasterEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AuditMasterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AuditMasterEntity" must match the registered name; the AuditMasterFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AuditMasterEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AuditTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AuditTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "AuditTypeEntity" must match the registered name; the AuditTypeFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AuditTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BankEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BankEntity" must match the registered name; the BankFieldIndex value selects the
			' field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BankAccountEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankAccountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BankAccountEntity" is an entity key, separate from "BankAccountRegisterTypedView";
			' the BankAccountFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankAccountEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BankDepositEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankDepositFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BankDepositEntity" must match the registered name; the BankDepositFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankDepositEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BankDepositCashEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankDepositCashFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BankDepositCashEntity" must match the registered name; the
			' BankDepositCashFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankDepositCashEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BankDepositDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankDepositDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BankDepositDetailEntity" must match the registered name; the
			' BankDepositDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankDepositDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the BenefitTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BenefitTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "BenefitTypeEntity" must match the registered name; the BenefitTypeFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BenefitTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CashAccountEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CashAccountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CashAccountEntity" is an entity key, separate from "CashAccountRegisterTypedView";
			' the CashAccountFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CashAccountEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CategoryEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CategoryFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CategoryEntity" must match the registered name; the CategoryFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CategoryEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CompanyPreferenceEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CompanyPreferenceFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CompanyPreferenceEntity" must match the registered name; the
			' CompanyPreferenceFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CompanyPreferenceEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CostCenterEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CostCenterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CostCenterEntity" must match the registered name; the CostCenterFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CostCenterEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CostCenterAllocationEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CostCenterAllocationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CostCenterAllocationEntity" must match the registered name; the
			' CostCenterAllocationFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CostCenterAllocationEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CreditMemoPurposeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CreditMemoPurposeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CreditMemoPurposeEntity" must match the registered name; the
			' CreditMemoPurposeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CreditMemoPurposeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CurrencyEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CurrencyFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CurrencyEntity" must match the registered name; the CurrencyFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CurrencyEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerEntity" must match the registered name; the CustomerFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerAssetSaleEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerAssetSaleFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerAssetSaleEntity" must match the registered name; the
			' CustomerAssetSaleFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerAssetSaleEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerAssetSaleDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerAssetSaleDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerAssetSaleDetailEntity" must match the registered name; the
			' CustomerAssetSaleDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerAssetSaleDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerCreditMemoEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerCreditMemoFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerCreditMemoEntity" must match the registered name; the
			' CustomerCreditMemoFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerCreditMemoEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerDebitMemoEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerDebitMemoFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerDebitMemoEntity" must match the registered name; the
			' CustomerDebitMemoFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerDebitMemoEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerDeliveryNoteEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerDeliveryNoteFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerDeliveryNoteEntity" must match the registered name; the
			' CustomerDeliveryNoteFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerDeliveryNoteEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerDeliveryNoteDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerDeliveryNoteDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerDeliveryNoteDetailEntity" must match the registered name; the
			' CustomerDeliveryNoteDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerDeliveryNoteDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerPaymentVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerPaymentVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerPaymentVoucherEntity" must match the registered name; the
			' CustomerPaymentVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerPaymentVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerQuotationEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerQuotationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerQuotationEntity" must match the registered name; the
			' CustomerQuotationFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerQuotationEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerQuotationDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerQuotationDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerQuotationDetailEntity" must match the registered name; the
			' CustomerQuotationDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerQuotationDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerReceiptVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerReceiptVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerReceiptVoucherEntity" must match the registered name; the
			' CustomerReceiptVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerReceiptVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerReturnEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerReturnFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerReturnEntity" must match the registered name; the CustomerReturnFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerReturnEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerReturnDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerReturnDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerReturnDetailEntity" must match the registered name; the
			' CustomerReturnDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerReturnDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerSaleEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerSaleFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerSaleEntity" must match the registered name; the CustomerSaleFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerSaleEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerSaleDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerSaleDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerSaleDetailEntity" must match the registered name; the
			' CustomerSaleDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerSaleDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the CustomerServiceSaleEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerServiceSaleFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "CustomerServiceSaleEntity" must match the registered name; the
			' CustomerServiceSaleFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerServiceSaleEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the DebitMemoPurposeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As DebitMemoPurposeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "DebitMemoPurposeEntity" must match the registered name; the
			' DebitMemoPurposeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("DebitMemoPurposeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the DefaultAccountEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As DefaultAccountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "DefaultAccountEntity" must match the registered name; the DefaultAccountFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("DefaultAccountEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeEntity" must match the registered name; the EmployeeFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeAdditionEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeAdditionFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeAdditionEntity" is a distinct key from "EmployeeAdditionTypeEntity"; the
			' EmployeeAdditionFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeAdditionEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeAdditionTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeAdditionTypeEntity" must match the registered name; the
			' EmployeeAdditionTypeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeAdditionTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeBenefitsCalculationEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeBenefitsCalculationEntity" must match the registered name; the
			' EmployeeBenefitsCalculationFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeBenefitsCalculationEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeDeductionEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeDeductionFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeDeductionEntity" is a distinct key from "EmployeeDeductionTypeEntity"; the
			' EmployeeDeductionFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeDeductionEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeDeductionTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeDeductionTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeDeductionTypeEntity" must match the registered name; the
			' EmployeeDeductionTypeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeDeductionTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeDepartmentEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeDepartmentFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeDepartmentEntity" must match the registered name; the
			' EmployeeDepartmentFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeDepartmentEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeJobTitleEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeJobTitleFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeJobTitleEntity" must match the registered name; the
			' EmployeeJobTitleFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeJobTitleEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeNationalityEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeNationalityFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeNationalityEntity" must match the registered name; the
			' EmployeeNationalityFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeNationalityEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeePaymentVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeePaymentVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeePaymentVoucherEntity" must match the registered name; the
			' EmployeePaymentVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeePaymentVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeePurposeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeePurposeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeePurposeEntity" must match the registered name; the
			' EmployeePurposeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeePurposeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeReceiptVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeReceiptVoucherEntity" must match the registered name; the
			' EmployeeReceiptVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeReceiptVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeSalaryEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeSalaryFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeSalaryEntity" must match the registered name; the EmployeeSalaryFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeSalaryEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the EmployeeSalaryDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "EmployeeSalaryDetailEntity" must match the registered name; the
			' EmployeeSalaryDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeSalaryDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the FinalAccountEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As FinalAccountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "FinalAccountEntity" must match the registered name; the FinalAccountFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("FinalAccountEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the FiscalPeriodEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As FiscalPeriodFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "FiscalPeriodEntity" must match the registered name; the FiscalPeriodFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("FiscalPeriodEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the FiscalYearEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As FiscalYearFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "FiscalYearEntity" is a distinct key from "FiscalYearCloseEntity"; the
			' FiscalYearFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("FiscalYearEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the FiscalYearCloseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As FiscalYearCloseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "FiscalYearCloseEntity" must match the registered name; the
			' FiscalYearCloseFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("FiscalYearCloseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the GeneralLedgerEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As GeneralLedgerFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "GeneralLedgerEntity" must match the registered name; the GeneralLedgerFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("GeneralLedgerEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the InventoryItemEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As InventoryItemFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "InventoryItemEntity" must match the registered name; the InventoryItemFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("InventoryItemEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the InventoryStockEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As InventoryStockFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "InventoryStockEntity" must match the registered name; the InventoryStockFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("InventoryStockEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the JournalEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As JournalFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "JournalEntity" must match the registered name; the JournalFieldIndex value selects
			' the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("JournalEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the JournalDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As JournalDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "JournalDetailEntity" must match the registered name; the JournalDetailFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("JournalDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the LocationEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As LocationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "LocationEntity" must match the registered name; the LocationFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LocationEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the LogEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As LogFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "LogEntity" is an entity key, separate from "StockLogTypedView"; the LogFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LogEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the ManufacturerEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As ManufacturerFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "ManufacturerEntity" must match the registered name; the ManufacturerFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ManufacturerEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousExpenseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousExpenseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousExpenseEntity" must match the registered name; the
			' MiscellaneousExpenseFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousExpenseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousIncomeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousIncomeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousIncomeEntity" must match the registered name; the
			' MiscellaneousIncomeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousIncomeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousPaymentEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousPaymentFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousPaymentEntity" must match the registered name; the
			' MiscellaneousPaymentFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousPaymentEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousPaymentDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousPaymentDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousPaymentDetailEntity" must match the registered name; the
			' MiscellaneousPaymentDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousPaymentDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousRevenueEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousRevenueFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousRevenueEntity" must match the registered name; the
			' MiscellaneousRevenueFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousRevenueEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the MiscellaneousRevenueDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "MiscellaneousRevenueDetailEntity" must match the registered name; the
			' MiscellaneousRevenueDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("MiscellaneousRevenueDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PayeeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PayeeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PayeeEntity" must match the registered name; the PayeeFieldIndex value selects the
			' field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PayeeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PaymentTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PaymentTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PaymentTypeEntity" must match the registered name; the PaymentTypeFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PaymentTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PaymentVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PaymentVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PaymentVoucherEntity" must match the registered name; the PaymentVoucherFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PaymentVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PaymentVoucherDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PaymentVoucherDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PaymentVoucherDetailEntity" must match the registered name; the
			' PaymentVoucherDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PaymentVoucherDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PosEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PosFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PosEntity" must match the registered name; the PosFieldIndex value selects the
			' field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PosEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PosdetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PosdetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PosdetailEntity", with its lower-case d, must match the registered name exactly;
			' the PosdetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PosdetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PospaymentDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PospaymentDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PospaymentDetailEntity" must match the registered name with this exact casing; the
			' PospaymentDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PospaymentDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseEntity" must match the registered name; the PurchaseFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseCostEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseCostFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseCostEntity" is a distinct key from "PurchaseCostTypeEntity"; the
			' PurchaseCostFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseCostEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseCostTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseCostTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseCostTypeEntity" must match the registered name; the
			' PurchaseCostTypeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseCostTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseDetailEntity" must match the registered name; the PurchaseDetailFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseOrderEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseOrderFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseOrderEntity" must match the registered name; the PurchaseOrderFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseOrderEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseOrderDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseOrderDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseOrderDetailEntity" must match the registered name; the
			' PurchaseOrderDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseOrderDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseReturnEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseReturnFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseReturnEntity" must match the registered name; the PurchaseReturnFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseReturnEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the PurchaseReturnDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PurchaseReturnDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "PurchaseReturnDetailEntity" must match the registered name; the
			' PurchaseReturnDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PurchaseReturnDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the ReceiptVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As ReceiptVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "ReceiptVoucherEntity" must match the registered name; the ReceiptVoucherFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ReceiptVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the ReceiptVoucherDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "ReceiptVoucherDetailEntity" must match the registered name; the
			' ReceiptVoucherDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ReceiptVoucherDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the RegisterEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As RegisterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "RegisterEntity" must match the registered name; the RegisterFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RegisterEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the RequestForProposalEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As RequestForProposalFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "RequestForProposalEntity" must match the registered name; the
			' RequestForProposalFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RequestForProposalEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the RequestForProposalDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As RequestForProposalDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "RequestForProposalDetailEntity" must match the registered name; the
			' RequestForProposalDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("RequestForProposalDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the ScreenEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As ScreenFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "ScreenEntity" must match the registered name; the ScreenFieldIndex value selects
			' the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ScreenEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the ServicePurchaseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As ServicePurchaseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "ServicePurchaseEntity" must match the registered name; the
			' ServicePurchaseFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("ServicePurchaseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockAdjustmentEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockAdjustmentFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockAdjustmentEntity" must match the registered name; the
			' StockAdjustmentFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockAdjustmentEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockAdjustmentDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockAdjustmentDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockAdjustmentDetailEntity" must match the registered name; the
			' StockAdjustmentDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockAdjustmentDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockTransferEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockTransferFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockTransferEntity" must match the registered name; the StockTransferFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockTransferEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockTransferDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockTransferDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockTransferDetailEntity" must match the registered name; the
			' StockTransferDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockTransferDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockWasteEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockWasteFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockWasteEntity" must match the registered name; the StockWasteFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockWasteEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the StockWasteDetailEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockWasteDetailFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "StockWasteDetailEntity" must match the registered name; the
			' StockWasteDetailFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockWasteDetailEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SysCounterEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SysCounterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SysCounterEntity" must match the registered name; the SysCounterFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SysCounterEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SysMessageEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SysMessageFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SysMessageEntity" must match the registered name; the SysMessageFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SysMessageEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SysOptionEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SysOptionFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SysOptionEntity" is a different key from "SystemOptionsEntity"; the
			' SysOptionFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SysOptionEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SysReportEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SysReportFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SysReportEntity" must match the registered name; the SysReportFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SysReportEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SysTableLockEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SysTableLockFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SysTableLockEntity" must match the registered name; the SysTableLockFieldIndex
			' value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SysTableLockEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the SystemOptionsEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As SystemOptionsFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "SystemOptionsEntity" is a different key from "SysOptionEntity"; the
			' SystemOptionsFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("SystemOptionsEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the TransactionEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As TransactionFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "TransactionEntity" is an entity key, separate from the Transaction typed views; the
			' TransactionFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TransactionEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the TransactionTypeEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As TransactionTypeFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "TransactionTypeEntity" must match the registered name; the
			' TransactionTypeFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TransactionTypeEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the UnitOfMeasurementEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As UnitOfMeasurementFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "UnitOfMeasurementEntity" must match the registered name; the
			' UnitOfMeasurementFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("UnitOfMeasurementEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the UserEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As UserFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "UserEntity" must match the registered name; the UserFieldIndex value selects the
			' field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("UserEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the VendorEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "VendorEntity" must match the registered name; the VendorFieldIndex value selects
			' the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the VendorCreditMemoEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorCreditMemoFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "VendorCreditMemoEntity" must match the registered name; the
			' VendorCreditMemoFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorCreditMemoEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the VendorDebitMemoEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorDebitMemoFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "VendorDebitMemoEntity" must match the registered name; the
			' VendorDebitMemoFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorDebitMemoEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the VendorPaymentVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorPaymentVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "VendorPaymentVoucherEntity" must match the registered name; the
			' VendorPaymentVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorPaymentVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the VendorReceiptVoucherEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorReceiptVoucherFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "VendorReceiptVoucherEntity" must match the registered name; the
			' VendorReceiptVoucherFieldIndex value selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorReceiptVoucherEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the WarehouseEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As WarehouseFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "WarehouseEntity" must match the registered name; the WarehouseFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("WarehouseEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the WithdrawalEntity type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As WithdrawalFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' "WithdrawalEntity" must match the registered name; the WithdrawalFieldIndex value
			' selects the field.
			Dim fieldInfo as SD.LLBLGen.Pro.ORMSupportClasses.IFieldInfo = FieldInfoProviderSingleton.GetInstance().GetFieldInfo("WithdrawalEntity", fieldIndex)
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(fieldInfo, PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(fieldInfo.ContainingObjectName, fieldInfo.Name))
		End Function

		''' Creates a new EntityField object for the AuditTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As AuditFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' Typed views build the persistence lookup from the "AuditTypedView" literal and the
			' enum member's name. Each AuditFieldIndex member name must therefore equal the field
			' name registered for the view, and renaming a member changes the lookup key without
			' any compile error. For a value that is not a defined member, ToString returns its
			' digits: CType(99, AuditFieldIndex).ToString() gives "99", and that string becomes
			' the field name. Neither lookup result is checked before it reaches the EntityField
			' constructor. Unlike the entity overloads, the second lookup does not take its names
			' from the first. AuditFieldIndex belongs to this view, not to AuditMasterEntity or
			' AuditDetailEntity.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("AuditTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("AuditTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the BankAccountRegisterTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankAccountRegisterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "BankAccountRegisterTypedView" plus the
			' BankAccountRegisterFieldIndex member name, so member names must match the view's
			' field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankAccountRegisterTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("BankAccountRegisterTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the BankReconciliationTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As BankReconciliationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "BankReconciliationTypedView" plus the
			' BankReconciliationFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("BankReconciliationTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("BankReconciliationTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the CashAccountRegisterTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CashAccountRegisterFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "CashAccountRegisterTypedView" plus the
			' CashAccountRegisterFieldIndex member name, so member names must match the view's
			' field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CashAccountRegisterTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("CashAccountRegisterTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the CostCenterStatementTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CostCenterStatementFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "CostCenterStatementTypedView" plus the
			' CostCenterStatementFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CostCenterStatementTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("CostCenterStatementTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the CustomerAllocationTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerAllocationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "CustomerAllocationTypedView" plus the
			' CustomerAllocationFieldIndex member name, so member names must match the view's
			' field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerAllocationTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("CustomerAllocationTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the CustomerDebtAgingTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As CustomerDebtAgingFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "CustomerDebtAgingTypedView" plus the
			' CustomerDebtAgingFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("CustomerDebtAgingTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("CustomerDebtAgingTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the EmployeeAllocationTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As EmployeeAllocationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "EmployeeAllocationTypedView" plus the
			' EmployeeAllocationFieldIndex member name, so member names must match the view's
			' field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("EmployeeAllocationTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("EmployeeAllocationTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the GetAccountCountTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As GetAccountCountFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "GetAccountCountTypedView" plus the GetAccountCountFieldIndex
			' member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("GetAccountCountTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("GetAccountCountTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the LookupListTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As LookupListFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "LookupListTypedView" plus the LookupListFieldIndex member
			' name, so member names must match the view's field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("LookupListTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("LookupListTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the PostStatusTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As PostStatusFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "PostStatusTypedView" plus the PostStatusFieldIndex member
			' name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("PostStatusTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("PostStatusTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the StockLogTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As StockLogFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "StockLogTypedView" plus the StockLogFieldIndex member name,
			' so member names must match the view's field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("StockLogTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("StockLogTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the TransactionByItemTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As TransactionByItemFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "TransactionByItemTypedView" plus the
			' TransactionByItemFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TransactionByItemTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("TransactionByItemTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the TransactionListTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As TransactionListFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "TransactionListTypedView" plus the TransactionListFieldIndex
			' member name, so member names must match the view's field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TransactionListTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("TransactionListTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the TransactionUnionTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As TransactionUnionFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "TransactionUnionTypedView" plus the
			' TransactionUnionFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("TransactionUnionTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("TransactionUnionTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the UndepositedPaymentsTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As UndepositedPaymentsFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "UndepositedPaymentsTypedView" plus the
			' UndepositedPaymentsFieldIndex member name, so member names must match the view's
			' field names.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("UndepositedPaymentsTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("UndepositedPaymentsTypedView", fieldIndex.ToString()))
		End Function

		''' Creates a new EntityField object for the VendorAllocationTypedView type and the fieldIndex specified. 
		Public Shared Function Create(ByVal fieldIndex As VendorAllocationFieldIndex) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' The persistence key is "VendorAllocationTypedView" plus the
			' VendorAllocationFieldIndex member name, so renaming a member changes the lookup.
			return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo("VendorAllocationTypedView", fieldIndex), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo("VendorAllocationTypedView", fieldIndex.ToString()))
		End Function


		''' Creates a new EntityField object for the given object name and field name. 
		Public Shared Function Create(ByVal objectName As String, ByVal fieldName As String) as SD.LLBLGen.Pro.ORMSupportClasses.IEntityField
			' Both lookups use the same caller-supplied names with no check. objectName and
			' fieldName must match the registered names exactly, because this overload gives up
			' the compile-time typing that the enum overloads provide. Unlike the entity
			' overloads, the persistence lookup here does not take its names from the field info.
			' An entity field's persistence data is therefore found only if objectName is already
			' the containing object name that the field info would report.
			Return New SD.LLBLGen.Pro.ORMSupportClasses.EntityField(FieldInfoProviderSingleton.GetInstance().GetFieldInfo(objectName, fieldName), PersistenceInfoProviderSingleton.GetInstance().GetFieldPersistenceInfo(objectName, fieldName))
		End Function


	End Class

End Namespace
