Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the StockLog Entity</summary>
	Public Class StockLogFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxType.</summary>
		Public Shared ReadOnly Property TrxType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Each read calls the factory again and nothing is cached here, so using a field
				' several times in one query means several calls.
				Return EntityFieldFactory.Create(StockLogFieldIndex.TrxType)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxDate.</summary>
		Public Shared ReadOnly Property TrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every getter here passes StockLogFieldIndex. TransactionUnionFields has
				' properties with the same names but its own index enum, so a getter copied
				' between the two classes must also change the enum.
				Return EntityFieldFactory.Create(StockLogFieldIndex.TrxDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxNo.</summary>
		Public Shared ReadOnly Property TrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.TrxNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Party.</summary>
		Public Shared ReadOnly Property Party() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.Party)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field PartyName.</summary>
		Public Shared ReadOnly Property PartyName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.PartyName)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Qty.</summary>
		Public Shared ReadOnly Property Qty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.Qty)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field PartyNameAr.</summary>
		Public Shared ReadOnly Property PartyNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.PartyNameAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The English and Arabic type texts are separate fields with their own indexes.
				' Selecting one does not bring the other.
				Return EntityFieldFactory.Create(StockLogFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(StockLogFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxProduct.</summary>
		Public Shared ReadOnly Property TrxProduct() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' TrxProduct has no counterpart in TransactionUnionFields. That class has Amount
				' instead, which this one lacks.
				Return EntityFieldFactory.Create(StockLogFieldIndex.TrxProduct)
			End Get
		End Property
	End Class
End Namespace
