Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseReturn entity.</summary>
	Public  Class PurchaseReturnFields
		''' <summary>
		''' Every member of this class is Shared, so no instance is needed to reach a field. Calling
		''' this constructor creates an object that has nothing on it to use.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every property here must pass PurchaseReturnFieldIndex, because the enum decides
				' which entity's column the field maps on. Under Option Strict On the CType is an
				' explicit conversion. It throws InvalidCastException on access if the factory's
				' result does not convert to EntityField.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseReturnId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' PurchaseReturnDetailFields has a field with this same name. A filter that
				' compares the two must take each side from its own class.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrPurchaseReturnId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DtmDate, DtmPostedDate and DtmDateEntered are three separate fields. A date
				' range on one leaves the other two unconstrained.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DtmDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrVendorId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrOriginalDocument() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrOriginalDocument and StrOriginalDocumentType are separate fields. Matching on
				' StrOriginalDocument alone does not restrict StrOriginalDocumentType.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrOriginalDocument), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrOriginalDocumentType), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The currency and the exchange rate exist on this header class only.
				' PurchaseReturnDetailFields has cost fields but no currency or rate field.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrCurrencyId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DecExchangeRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrRemarks), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrWarehouseId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVendorPurchaseNumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrVendorPurchaseNumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Unlike PurchaseOrderFields, this class has no DecOtherExpenses. Code that
				' handles orders and returns alike cannot take that field from here.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DecTransactionDiscount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnPosted and DtmPostedDate are separate fields, and a filter on one does not
				' constrain the other. The same holds for BlnAllocated and DecAmountAllocated.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.BlnPosted), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmPostedDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DtmPostedDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrGeneralLedgerId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.BlnAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DecAmountAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Nothing in this class excludes voided rows. A query that should skip them must
				' add its own condition on this field.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.BlnVoid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer share their
				' names with the other header classes. Taking them from here keeps the filter on
				' PurchaseReturn.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
