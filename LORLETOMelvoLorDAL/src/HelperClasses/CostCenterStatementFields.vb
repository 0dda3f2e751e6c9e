Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each CostCenterStatementFieldIndex member except __All. None
	''' caches its result; each read calls EntityFieldFactory.Create again.
	''' </summary>
	Public Class CostCenterStatementFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				' Implicit ordinals start at 0, so this index is 0. That is the same value as
				' StrEntityType in five other index enums; only the enum type distinguishes them.
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DtmDate in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.DtmDate)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionId in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrTransactionId() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrTransactionId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field IntTransactionLineNo in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property IntTransactionLineNo() As EntityField
			Get
				' IntTransactionLineNo is ordinal 3. It maps to a Nullable Integer property, so
				' the values it holds may be Nothing.
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.IntTransactionLineNo)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCostCenterId in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrCostCenterId() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrCostCenterId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrAccountId in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrAccountId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrDescriptionEn in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrDescriptionEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrDescriptionAr in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrDescriptionAr)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecAmount in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.DecAmount)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field IntAmountType in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property IntAmountType() As EntityField
			Get
				' IntAmountType is ordinal 9. The property it names is a Nullable Integer with no
				' range or set of allowed values checked in this layer.
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.IntAmountType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnVoid in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				' Here BlnVoid is ordinal 10 and BlnPosted is 11, the reverse of the other
				' entities. Index values therefore cannot be copied across enums.
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.BlnVoid)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPosted in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.BlnPosted)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeEn in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrTransactionTypeEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeAr in the Entity Class: CostCenterStatement</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As EntityField
			Get
				' This is the last real field, ordinal 13. __All is 14, the field count, and has
				' no accessor.
				Return EntityFieldFactory.Create(CostCenterStatementFieldIndex.StrTransactionTypeAr)
			End Get
		End Property	
	End Class

End Namespace
