Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the TransactionByItem Entity</summary>
	Public Class TransactionByItemFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxType.</summary>
		Public Shared ReadOnly Property TrxType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every getter here passes TransactionByItemFieldIndex. Names such as TrxType,
				' TrxDate and Qty recur in other classes of this namespace with other enums, so a
				' copied getter must change its enum too.
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.TrxType)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field ItemNo.</summary>
		Public Shared ReadOnly Property ItemNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This view describes rows by item, through ItemNo and ItemName. Unlike
				' StockLogFields, it has no TrxNo or Party field.
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.ItemNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxDate.</summary>
		Public Shared ReadOnly Property TrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.TrxDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field ItemName.</summary>
		Public Shared ReadOnly Property ItemName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.ItemName)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Qty.</summary>
		Public Shared ReadOnly Property Qty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Each read calls the factory again, because nothing is cached in this class.
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.Qty)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Amount.</summary>
		Public Shared ReadOnly Property Amount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.Amount)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field ItemNameAr.</summary>
		Public Shared ReadOnly Property ItemNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Item and type texts come as separate English and Arabic fields. Each language is
				' a distinct field to select.
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.ItemNameAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionByItemFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
	End Class
End Namespace
