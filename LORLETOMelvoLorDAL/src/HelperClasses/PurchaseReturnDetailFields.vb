Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseReturnDetail entity.</summary>
	Public  Class PurchaseReturnDetailFields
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
				' PurchaseOrderDetailFields. Passing PurchaseReturnDetailFieldIndex is what keeps
				' these fields on PurchaseReturnDetail.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseReturnId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This field has the same name as PurchaseReturnFields.StrPurchaseReturnId.
				' Comparing the two needs one field from each class.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.StrPurchaseReturnId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntLineNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' IntLineNo and IntSort are distinct columns. Ordering by one does not imply any
				' order by the other.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.IntLineNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntSort() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.IntSort), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrSerial() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.StrSerial), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.StrProductId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.StrUnitAbbreviation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecQty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.DecQty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecForeignCurrencyCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DecForeignCurrencyCost and DecCost are distinct columns, and nothing here
				' converts one into the other. The currency and the exchange rate are on
				' PurchaseReturnFields.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.DecForeignCurrencyCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseReturnDetailFieldIndex.DecCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
