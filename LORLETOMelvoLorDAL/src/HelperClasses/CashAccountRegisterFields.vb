Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each CashAccountRegisterFieldIndex member except __All. Nothing is
	''' cached: every read calls EntityFieldFactory.Create again.
	''' </summary>
	Public Class CashAccountRegisterFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				' Enum values are implicit ordinals from 0. StrEntityType is 0 here and in five
				' other index enums of this layer, so only the enum type tells them apart.
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DtmTrxDate in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property DtmTrxDate() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.DtmTrxDate)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxNo in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrTrxNo() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrTrxNo)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecTrxAmount in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property DecTrxAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.DecTrxAmount)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPosted in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.BlnPosted)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnVoid in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.BlnVoid)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxAllocation in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrTrxAllocation() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrTrxAllocation)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCashAccountId in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				' StrCashAccountId is ordinal 7. Inserting a member earlier in the enum would
				' shift this index and every later one.
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrCashAccountId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeEn in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrTransactionTypeEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeAr in the Entity Class: CashAccountRegister</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As EntityField
			Get
				' This is the last real field, ordinal 9. __All follows at 10, the field count,
				' and has no accessor.
				Return EntityFieldFactory.Create(CashAccountRegisterFieldIndex.StrTransactionTypeAr)
			End Get
		End Property	
	End Class

End Namespace
