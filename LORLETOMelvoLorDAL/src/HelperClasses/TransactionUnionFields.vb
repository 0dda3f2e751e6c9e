Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the TransactionUnion Entity</summary>
	Public Class TransactionUnionFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxType.</summary>
		Public Shared ReadOnly Property TrxType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' TrxType through PartyNameAr share their names with StockLogFields, but every
				' getter here passes TransactionUnionFieldIndex. The same name refers to a
				' different entity's field, so fields from the two classes are not
				' interchangeable.
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.TrxType)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxDate.</summary>
		Public Shared ReadOnly Property TrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.TrxDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field TrxNo.</summary>
		Public Shared ReadOnly Property TrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Each read calls the factory again and nothing is cached in this class.
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.TrxNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Party.</summary>
		Public Shared ReadOnly Property Party() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.Party)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field PartyName.</summary>
		Public Shared ReadOnly Property PartyName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.PartyName)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Qty.</summary>
		Public Shared ReadOnly Property Qty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.Qty)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field Amount.</summary>
		Public Shared ReadOnly Property Amount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Amount exists here and in TransactionByItemFields but not in StockLogFields.
				' TrxProduct is the reverse, so code moving between these views has to account for
				' both.
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.Amount)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field PartyNameAr.</summary>
		Public Shared ReadOnly Property PartyNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.PartyNameAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The English and Arabic type texts are distinct fields. A query that shows both
				' must select both.
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionUnionFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
	End Class
End Namespace
