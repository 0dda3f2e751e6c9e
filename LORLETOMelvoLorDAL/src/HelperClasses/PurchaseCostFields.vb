Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary> 
	''' Field Creation Class for entity PurchaseCostEntity
	''' </summary>
	Public Class PurchaseCostFields
		''' <summary>Creates a new PurchaseCostEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read calls EntityFieldFactory with a PurchaseCostFieldIndex member and
				' stores nothing, so settings made on a returned field do not reach later reads.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrPurchaseCostId field instance</summary>
		Public Shared ReadOnly Property StrPurchaseCostId() As EntityField
			Get
				' CType raises InvalidCastException if the factory result is not an EntityField. A
				' Nothing result passes through unchanged.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrPurchaseCostId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrVendorId field instance</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrVendorId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrPurchaseCostTypeId field instance</summary>
		Public Shared ReadOnly Property StrPurchaseCostTypeId() As EntityField
			Get
				' StrPurchaseCostTypeId has no counterpart in PurchaseFields, so filters shared
				' between the two classes cannot use it.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrPurchaseCostTypeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' Unlike PurchaseFields, this class offers DecExchangeRate without a
				' DecExchangeFactor field.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrPurchaseId field instance</summary>
		Public Shared ReadOnly Property StrPurchaseId() As EntityField
			Get
				' This is the purchase cost entity's own field, built from PurchaseCostFieldIndex.
				' PurchaseFields.StrPurchaseId is a separate field, so a predicate comparing the
				' two entities needs one from each class.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrPurchaseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				' This is built from PurchaseCostFieldIndex, so it is not interchangeable with the
				' same-named field in PurchaseFields or PosFields.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DecTransactionAmount field instance</summary>
		Public Shared ReadOnly Property DecTransactionAmount() As EntityField
			Get
				' DecTransactionAmount exists only in this class, and PurchaseFields has no field
				' of that name.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DecTransactionAmount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DtmExpectedPaymentDate field instance</summary>
		Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DtmExpectedPaymentDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				' BlnAllocated and DecAmountAllocated are separate fields, and nothing in this
				' class ties one to the other.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The getter names its PurchaseCostFieldIndex member directly, so renaming either
				' side without the other stops the class compiling.
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PurchaseCostEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PurchaseCostFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class
End Namespace
