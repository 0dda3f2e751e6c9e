Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the TransactionList Entity</summary>
	Public Class TransactionListFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrEntityTypeName.</summary>
		Public Shared ReadOnly Property StrEntityTypeName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' These fields use Str, Dtm, Dec and Bln prefixes. Here the date is DtmDate, not
				' TrxDate, so queries written against StockLogFields or TransactionUnionFields do
				' not carry over by name.
				Return EntityFieldFactory.Create(TransactionListFieldIndex.StrEntityTypeName)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTrxNo.</summary>
		Public Shared ReadOnly Property StrTrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionListFieldIndex.StrTrxNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DtmDate.</summary>
		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionListFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DecTrxAmount.</summary>
		Public Shared ReadOnly Property DecTrxAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionListFieldIndex.DecTrxAmount)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnPosted.</summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnPosted and BlnVoid are separate fields, so a filter on one places no
				' condition on the other.
				Return EntityFieldFactory.Create(TransactionListFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnVoid.</summary>
		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionListFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every getter passes TransactionListFieldIndex, and each read calls the factory
				' again with no caching.
				Return EntityFieldFactory.Create(TransactionListFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(TransactionListFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
	End Class
End Namespace
