Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseDetail entity.</summary>
	Public  Class PurchaseDetailFields
		''' <summary>
		''' Every member of this class is Shared, so no instance is needed to reach a field. Calling
		''' this constructor creates an object that has nothing on it to use.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' PurchaseOrderDetailFields and PurchaseReturnDetailFields have the same property
				' names as this class. The PurchaseDetailFieldIndex passed to the factory is the
				' only thing that ties these fields to PurchaseDetail.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.StrPurchaseId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntLineNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' IntLineNo and IntSort are distinct columns. Ordering by one does not imply any
				' order by the other.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.IntLineNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntSort() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.IntSort), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrSerial() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.StrSerial), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.StrProductId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.StrUnitAbbreviation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecQty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.DecQty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecForeignCurrencyCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DecForeignCurrencyCost and DecCost are distinct columns, and nothing here
				' converts one into the other. A cost filter must state which of the two it
				' compares.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.DecForeignCurrencyCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DecCost() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseDetailFieldIndex.DecCost), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
