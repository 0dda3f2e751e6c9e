Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseOrderDetail entity.</summary>
	Public  Class PurchaseOrderDetailFields
		''' <summary>
		''' Every member of this class is Shared, so no instance is needed to reach a field. Calling
		''' this constructor creates an object that has nothing on it to use.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This class has the same property names as PurchaseDetailFields and
				' PurchaseReturnDetailFields. Passing PurchaseOrderDetailFieldIndex is what keeps
				' these fields on PurchaseOrderDetail.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseOrderId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This field has the same name as PurchaseOrderFields.StrPurchaseOrderId.
				' Comparing the two needs one field from each class, not two from the same one.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.StrPurchaseOrderId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntLineNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' IntLineNo and IntSort are distinct columns. Ordering by one does not imply any
				' order by the other.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.IntLineNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntSort() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.IntSort), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrSerial() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.StrSerial), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.StrProductId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.StrUnitAbbreviation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecQty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.DecQty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecForeignCurrencyCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Neither cost field has a currency beside it in this class. The currency and the
				' exchange rate are on PurchaseOrderFields.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.DecForeignCurrencyCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseOrderDetailFieldIndex.DecCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
