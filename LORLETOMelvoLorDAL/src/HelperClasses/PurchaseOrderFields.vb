Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseOrder entity.</summary>
	Public  Class PurchaseOrderFields
		''' <summary>
		''' Every member of this class is Shared, so no instance is needed to reach a field. Calling
		''' this constructor creates an object that has nothing on it to use.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every property here must pass PurchaseOrderFieldIndex, because the enum decides
				' which entity's column the field maps on. Under Option Strict On the CType is an
				' explicit conversion. It throws InvalidCastException on access if the factory's
				' result does not convert to EntityField.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseOrderId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' PurchaseOrderDetailFields has a field with this same name. A filter that
				' compares the two must take each side from its own class, because only the enum
				' differs between them.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrPurchaseOrderId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DtmDate and DtmDateEntered are separate fields. A date range on one leaves the
				' other unconstrained, so pick the one the query is meant to cover.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.DtmDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrVendorId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrOriginalDocument() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrOriginalDocument and StrOriginalDocumentType are separate fields. Matching on
				' StrOriginalDocument alone does not restrict StrOriginalDocumentType.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrOriginalDocument), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrOriginalDocumentType), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The currency and the exchange rate exist on this header class only.
				' PurchaseOrderDetailFields has DecForeignCurrencyCost and DecCost but no currency
				' or rate field of its own.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrCurrencyId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.DecExchangeRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrRemarks), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrWarehouseId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVendorPurchaseNumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrVendorPurchaseNumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecOtherExpenses() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Among these header classes, DecOtherExpenses exists only here.
				' PurchaseReturnFields has no property of this name, so code shared between orders
				' and returns cannot rely on it.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.DecOtherExpenses), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' PurchaseReturnFields has a DecTransactionDiscount with the same name. That field
				' maps on the return's column, not this one.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.DecTransactionDiscount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
