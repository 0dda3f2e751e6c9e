Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary> 
	''' Field Creation Class for entity PurchaseEntity
	''' </summary>
	Public Class PurchaseFields
		''' <summary>Creates a new PurchaseEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read calls EntityFieldFactory with a PurchaseFieldIndex member and keeps
				' nothing, so an alias or expression set on the result belongs only to the object
				' the caller holds.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrPurchaseId field instance</summary>
		Public Shared ReadOnly Property StrPurchaseId() As EntityField
			Get
				' CType raises InvalidCastException if the factory result is not an EntityField. A
				' Nothing result is returned as Nothing rather than raising.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrPurchaseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				' PosFields, PurchaseCostFields and this class each have DtmDate, and only the
				' index enum passed to the factory tells them apart. A predicate built from the
				' wrong class targets another entity.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrVendorId field instance</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrVendorId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' DecExchangeRate and DecExchangeFactor are distinct fields with their own index
				' members. PurchaseCostFields has only DecExchangeRate, so code copied there
				' cannot use DecExchangeFactor.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DecExchangeFactor field instance</summary>
		Public Shared ReadOnly Property DecExchangeFactor() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DecExchangeFactor), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrWarehouseId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrVendorPurchaseNumber field instance</summary>
		Public Shared ReadOnly Property StrVendorPurchaseNumber() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrVendorPurchaseNumber), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DecOtherExpenses field instance</summary>
		Public Shared ReadOnly Property DecOtherExpenses() As EntityField
			Get
				' PurchaseCostFields has no DecOtherExpenses, so a filter using it will not
				' compile against that class.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DecOtherExpenses), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DtmExpectedPaymentDate field instance</summary>
		Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DtmExpectedPaymentDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				' BlnAllocated and DecAmountAllocated are separate fields, and nothing here keeps
				' them consistent, so a filter on one says nothing about the other.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' Rename this property and its PurchaseFieldIndex member together, because the
				' getter refers to the enum member by name.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' StrVer and SintRecVer are different fields with different index members, so
				' choose them by name, not by position in this class.
				Return CType(EntityFieldFactory.Create(PurchaseFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class
End Namespace
