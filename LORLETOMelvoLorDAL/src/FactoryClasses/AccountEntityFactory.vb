' Supplies one factory per entity class of the data layer, each deriving from the LLBLGen Pro
' EntityFactoryBase. A factory's constructor hands the base a fixed name string and the matching
' EntityType member. It builds its entity in two ways: Create() returns a fresh instance carrying
' the entity's own field set, while Create(fields) first calls Create() and then replaces that
' field set with the caller's. Because the second overload goes through Me.Create(), the choice of
' concrete class lives in a single line per factory. None of the factories declares fields of its
' own, so they carry no state beyond what their base receives.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace FactoryClasses
''' <summary>
''' Factory for AccountEntity. The name string, the EntityType member and the class instantiated in
''' Create() all name the same entity, and every factory in this namespace keeps that three-way
''' match; a new factory copied from this one must change all three together.
''' </summary>
<Serializable()> _
Public Class AccountEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' The constructor takes no arguments, so a caller can build the factory directly; the base
	''' call is the only place the factory records which entity it serves.
	''' </summary>
	Public Sub New()
			MyBase.New("AccountEntity", EntityType.AccountEntity)

	End Sub
	''' <summary>
	''' Returns a new AccountEntity on each call and caches nothing, so two calls never return the
	''' same object.
	''' </summary>
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AccountEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Builds the entity through the parameterless Create() rather than with New, so whatever class
	''' Create() produces also decides the type returned here.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		' Overwrites the default field set that the fresh entity was constructed with; nothing
		' here checks that the supplied fields describe AccountEntity columns.
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' The Serializable attribute marks the type for runtime serialization; the class adds no fields,
''' so its base class holds all of its state.
''' </summary>
<Serializable()> _
Public Class AccountChequeEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AccountChequeEntity", EntityType.AccountChequeEntity)

	End Sub
	''' <summary>
	''' Typed as IEntity, so callers who need AccountChequeEntity members must cast the result.
	''' </summary>
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AccountChequeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		' Me.Create() is an overridable call: a subclass that overrides the parameterless Create()
		' changes what this overload returns too, without any edit here.
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Same two-overload shape for AssetEntity; Create(fields) on this factory yields an AssetEntity
''' whose Fields property was last set to the caller's argument.
''' </summary>
<Serializable()> _
Public Class AssetEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetEntity", EntityType.AssetEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Tracing a call: Create(fields) runs Me.Create(), which constructs an AssetEntity; its Fields
	''' are then set to the argument, and that same instance is returned as IEntity.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for AssetDepreciationEntity; like the rest, it overrides both Create overloads and
''' leaves everything else to EntityFactoryBase.
''' </summary>
<Serializable()> _
Public Class AssetDepreciationEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetDepreciationEntity", EntityType.AssetDepreciationEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetDepreciationEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		' The order matters: the entity must exist before its Fields can be assigned, and
		' assigning afterwards means the caller's set wins over anything the constructor put
		' there.
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AssetPurchaseEntity instances; the string passed to the base matches the class name
''' exactly, character for character.
''' </summary>
<Serializable()> _
Public Class AssetPurchaseEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetPurchaseEntity", EntityType.AssetPurchaseEntity)

	End Sub
	''' <summary>
	''' Each call allocates a new entity, so changes to one returned object never show up in
	''' another.
	''' </summary>
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetPurchaseEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for AssetPurchaseDetailEntity, paired with the AssetPurchaseEntity factory above only by
''' name; nothing here links the two.
''' </summary>
<Serializable()> _
Public Class AssetPurchaseDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetPurchaseDetailEntity", EntityType.AssetPurchaseDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetPurchaseDetailEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Receives an IEntityFields, the interface type, so any implementation the caller holds can be
	''' passed in unchanged.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AssetStatusEntity; registered with the base as EntityType.AssetStatusEntity.
''' </summary>
<Serializable()> _
Public Class AssetStatusEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetStatusEntity", EntityType.AssetStatusEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetStatusEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AssetTypeEntity, using the same constructor-registration and two-overload pattern as the
''' factories before it.
''' </summary>
<Serializable()> _
Public Class AssetTypeEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetTypeEntity", EntityType.AssetTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetTypeEntity()

		Return entity
	End Function
	
	''' <summary>
	''' The local toReturn exists only to assign Fields before returning; the returned object is the
	''' one Create() built.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for AssetWasteEntity; its detail counterpart follows as a separate class.
''' </summary>
<Serializable()> _
Public Class AssetWasteEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetWasteEntity", EntityType.AssetWasteEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetWasteEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AssetWasteDetailEntity; the EntityType member passed below must stay the one named after
''' this class.
''' </summary>
<Serializable()> _
Public Class AssetWasteDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AssetWasteDetailEntity", EntityType.AssetWasteDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AssetWasteDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for AttachmentEntity, keeping the same name, enum member and class agreement as its
''' neighbours.
''' </summary>
<Serializable()> _
Public Class AttachmentEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AttachmentEntity", EntityType.AttachmentEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AttachmentEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Reuses the no-argument Create(), so a different attachment class would have to be chosen in
	''' only one line.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AuditDetailEntity; AuditMasterEntity and AuditTypeEntity have their own factories
''' directly below.
''' </summary>
<Serializable()> _
Public Class AuditDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AuditDetailEntity", EntityType.AuditDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AuditDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for AuditMasterEntity; it declares no state, so separate instances of it behave
''' identically.
''' </summary>
<Serializable()> _
Public Class AuditMasterEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AuditMasterEntity", EntityType.AuditMasterEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AuditMasterEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds AuditTypeEntity, registered with the base under the identical string and enum member.
''' </summary>
<Serializable()> _
Public Class AuditTypeEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("AuditTypeEntity", EntityType.AuditTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New AuditTypeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for BankEntity; the bank account, deposit and deposit detail factories that follow share
''' its layout.
''' </summary>
<Serializable()> _
Public Class BankEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BankEntity", EntityType.BankEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BankEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds BankAccountEntity; the constructor string must match the EntityType member's name for the
''' three-way agreement to hold.
''' </summary>
<Serializable()> _
Public Class BankAccountEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BankAccountEntity", EntityType.BankAccountEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BankAccountEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for BankDepositEntity; Create() gives a fresh deposit entity, and Create(fields) reuses
''' it with supplied fields.
''' </summary>
<Serializable()> _
Public Class BankDepositEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BankDepositEntity", EntityType.BankDepositEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BankDepositEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds BankDepositCashEntity, registered as EntityType.BankDepositCashEntity.
''' </summary>
<Serializable()> _
Public Class BankDepositCashEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BankDepositCashEntity", EntityType.BankDepositCashEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BankDepositCashEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for BankDepositDetailEntity, following the same pattern.
''' </summary>
<Serializable()> _
Public Class BankDepositDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BankDepositDetailEntity", EntityType.BankDepositDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BankDepositDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds BenefitTypeEntity; like each factory here, it carries only the base-class registration as
''' state.
''' </summary>
<Serializable()> _
Public Class BenefitTypeEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("BenefitTypeEntity", EntityType.BenefitTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New BenefitTypeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CashAccountEntity.
''' </summary>
<Serializable()> _
Public Class CashAccountEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CashAccountEntity", EntityType.CashAccountEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CashAccountEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CategoryEntity instances through both Create overloads.
''' </summary>
<Serializable()> _
Public Class CategoryEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CategoryEntity", EntityType.CategoryEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CategoryEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CompanyPreferenceEntity; the string passed below is the full class name, not a table
''' name.
''' </summary>
<Serializable()> _
Public Class CompanyPreferenceEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CompanyPreferenceEntity", EntityType.CompanyPreferenceEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CompanyPreferenceEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CostCenterEntity; the allocation entity has its own factory next.
''' </summary>
<Serializable()> _
Public Class CostCenterEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CostCenterEntity", EntityType.CostCenterEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CostCenterEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CostCenterAllocationEntity, with the usual name, enum member and class agreement.
''' </summary>
<Serializable()> _
Public Class CostCenterAllocationEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CostCenterAllocationEntity", EntityType.CostCenterAllocationEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CostCenterAllocationEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CreditMemoPurposeEntity.
''' </summary>
<Serializable()> _
Public Class CreditMemoPurposeEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CreditMemoPurposeEntity", EntityType.CreditMemoPurposeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CreditMemoPurposeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CurrencyEntity.
''' </summary>
<Serializable()> _
Public Class CurrencyEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CurrencyEntity", EntityType.CurrencyEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CurrencyEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerEntity; the customer document factories that follow each serve one entity class
''' apiece.
''' </summary>
<Serializable()> _
Public Class CustomerEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerEntity", EntityType.CustomerEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Tracing a call: Create(fields) yields a new CustomerEntity whose Fields were set to the
	''' argument, returned as IEntity.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerAssetSaleEntity; its detail factory is the next class.
''' </summary>
<Serializable()> _
Public Class CustomerAssetSaleEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerAssetSaleEntity", EntityType.CustomerAssetSaleEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerAssetSaleEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerAssetSaleDetailEntity.
''' </summary>
<Serializable()> _
Public Class CustomerAssetSaleDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerAssetSaleDetailEntity", EntityType.CustomerAssetSaleDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerAssetSaleDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerCreditMemoEntity.
''' </summary>
<Serializable()> _
Public Class CustomerCreditMemoEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerCreditMemoEntity", EntityType.CustomerCreditMemoEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerCreditMemoEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerDebitMemoEntity.
''' </summary>
<Serializable()> _
Public Class CustomerDebitMemoEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerDebitMemoEntity", EntityType.CustomerDebitMemoEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerDebitMemoEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerDeliveryNoteEntity; the detail entity has a separate factory below.
''' </summary>
<Serializable()> _
Public Class CustomerDeliveryNoteEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerDeliveryNoteEntity", EntityType.CustomerDeliveryNoteEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerDeliveryNoteEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerDeliveryNoteDetailEntity.
''' </summary>
<Serializable()> _
Public Class CustomerDeliveryNoteDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerDeliveryNoteDetailEntity", EntityType.CustomerDeliveryNoteDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerDeliveryNoteDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerPaymentVoucherEntity.
''' </summary>
<Serializable()> _
Public Class CustomerPaymentVoucherEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerPaymentVoucherEntity", EntityType.CustomerPaymentVoucherEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerPaymentVoucherEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerQuotationEntity; quotation detail lines come from the next factory.
''' </summary>
<Serializable()> _
Public Class CustomerQuotationEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerQuotationEntity", EntityType.CustomerQuotationEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerQuotationEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerQuotationDetailEntity.
''' </summary>
<Serializable()> _
Public Class CustomerQuotationDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerQuotationDetailEntity", EntityType.CustomerQuotationDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerQuotationDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerReceiptVoucherEntity.
''' </summary>
<Serializable()> _
Public Class CustomerReceiptVoucherEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerReceiptVoucherEntity", EntityType.CustomerReceiptVoucherEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerReceiptVoucherEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Factory for CustomerReturnEntity; its detail factory is the last class in the namespace.
''' </summary>
<Serializable()> _
Public Class CustomerReturnEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerReturnEntity", EntityType.CustomerReturnEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerReturnEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

''' <summary>
''' Builds CustomerReturnDetailEntity, following the same two-overload pattern.
''' </summary>
<Serializable()> _
Public Class CustomerReturnDetailEntityFactory
	Inherits EntityFactoryBase
	Public Sub New()
			MyBase.New("CustomerReturnDetailEntity", EntityType.CustomerReturnDetailEntity)

	End Sub
	''' <summary>
	''' A new CustomerReturnDetailEntity on every call; no instance is shared between calls.
	''' </summary>
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerReturnDetailEntity()

		Return entity
	End Function
	
	''' <summary>
	''' Goes through Me.Create(), so the detail class chosen there is also the one whose Fields are
	''' replaced here.
	''' </summary>
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

End Namespace
