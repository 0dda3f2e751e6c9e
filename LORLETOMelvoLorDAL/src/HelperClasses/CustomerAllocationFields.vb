Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each CustomerAllocationFieldIndex member except __All. None caches
	''' its result; each read calls EntityFieldFactory.Create again.
	''' </summary>
	Public Class CustomerAllocationFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				' StrEntityType is ordinal 0 here and in five other index enums, so only the enum
				' type distinguishes them.
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DtmTrxDate in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property DtmTrxDate() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.DtmTrxDate)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxNo in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrTrxNo() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrTrxNo)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecTrxAmount in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property DecTrxAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.DecTrxAmount)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCustomerId in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				' StrCustomerId is ordinal 4, between DecTrxAmount and BlnPosted.
				' CustomerDebtAgingFields.StrCustomerId is ordinal 0 in its own enum, so the two
				' indexes are not interchangeable.
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrCustomerId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPosted in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.BlnPosted)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnVoid in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.BlnVoid)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecAmountAllocated in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				' DecAmountAllocated is ordinal 7 and BlnAllocated is 8. The entity keeps the two
				' unrelated, with no check tying allocation to the transaction amount.
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.DecAmountAllocated)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnAllocated in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.BlnAllocated)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxAllocation in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrTrxAllocation() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrTrxAllocation)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPaidFullInCash in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property BlnPaidFullInCash() As EntityField
			Get
				' BlnPaidFullInCash is ordinal 10. It appears only in this entity among those in
				' this layer.
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.BlnPaidFullInCash)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeEn in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrTransactionTypeEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeAr in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrTransactionTypeAr)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameEn in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrCompanyNameEn() As EntityField
			Get
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrCompanyNameEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrCompanyNameAr in the Entity Class: CustomerAllocation</summary>
		Public Shared ReadOnly Property StrCompanyNameAr() As EntityField
			Get
				' This is the last real field, ordinal 14. __All is 15, the field count, and has
				' no accessor.
				Return EntityFieldFactory.Create(CustomerAllocationFieldIndex.StrCompanyNameAr)
			End Get
		End Property	
	End Class

End Namespace
