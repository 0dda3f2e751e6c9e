Option Strict On
Option Explicit On
Imports System

Namespace HelperClasses
	''' <summary>Field Factory for the PurchaseCostType entity.</summary>
	Public  Class PurchaseCostTypeFields
		''' <summary>
		''' Every member of this class is Shared, so no instance is needed to reach a field. Calling
		''' this constructor creates an object that has nothing on it to use.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The enum passed to the factory decides which entity's column the field maps on,
				' so every property here must use PurchaseCostTypeFieldIndex. Under Option Strict
				' On the CType is an explicit conversion. It throws InvalidCastException on access
				' if the factory's result does not convert to EntityField.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property IntFiscalYear() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.IntFiscalYear), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrPurchaseCostTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrPurchaseCostTypeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrDescriptionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrDescriptionEn and StrDescriptionAr are separate fields. A search on the
				' description matches only the fields it names, so it must name each one it should
				' cover.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrDescriptionEn), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrDescriptionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrDescriptionAr), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer also appear
				' under the same names in PurchaseOrderFields and PurchaseReturnFields. A filter
				' must still take them from this class when it targets PurchaseCostType.
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
		''' <summary>Creates a new EntityField object which maps on the field with fieldindex specified. </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(FactoryClasses.EntityFieldFactory.Create(PurchaseCostTypeFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property
	End Class

End Namespace
