Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each PostStatusFieldIndex member except __All. Each read calls
	''' EntityFieldFactory.Create again, with no caching.
	''' </summary>
	Public Class PostStatusFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxNo in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property StrTrxNo() As EntityField
			Get
				' StrTrxNo is ordinal 1 and DtmDate is 2. This is the reverse of
				' CashAccountRegisterFieldIndex, where the date is 1 and the number is 2.
				Return EntityFieldFactory.Create(PostStatusFieldIndex.StrTrxNo)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DtmDate in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.DtmDate)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecTrxAmount in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property DecTrxAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.DecTrxAmount)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPosted in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.BlnPosted)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnVoid in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.BlnVoid)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeEn in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As EntityField
			Get
				Return EntityFieldFactory.Create(PostStatusFieldIndex.StrTransactionTypeEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeAr in the Entity Class: PostStatus</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As EntityField
			Get
				' This is the last real field, ordinal 7. __All is 8, the field count, and has no
				' accessor.
				Return EntityFieldFactory.Create(PostStatusFieldIndex.StrTransactionTypeAr)
			End Get
		End Property	
	End Class

End Namespace
