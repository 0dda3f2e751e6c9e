Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Shared accessors, one for each EmployeeAllocationFieldIndex member except __All. None caches
	''' its result; each read calls EntityFieldFactory.Create again.
	''' </summary>
	Public Class EmployeeAllocationFields

		''' <summary>Creates a new instance of the EntityField object for the field StrEntityType in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				' StrEntityType is ordinal 0 here and in five other index enums, so only the enum
				' type distinguishes them.
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrEntityType)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DtmTrxDate in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property DtmTrxDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.DtmTrxDate)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxNo in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrTrxNo() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrTrxNo)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecTrxAmount in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property DecTrxAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.DecTrxAmount)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrEmployeeId in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrEmployeeId() As EntityField
			Get
				' StrEmployeeId is ordinal 4, the same slot StrCustomerId holds in
				' CustomerAllocationFieldIndex. The enums still differ by type.
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrEmployeeId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnPosted in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.BlnPosted)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnVoid in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.BlnVoid)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field DecAmountAllocated in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				' DecAmountAllocated is ordinal 7 and BlnAllocated is 8, the same slots as in
				' CustomerAllocationFieldIndex. Ordinals 0 to 9 line up between the two enums.
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.DecAmountAllocated)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field BlnAllocated in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.BlnAllocated)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTrxAllocation in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrTrxAllocation() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrTrxAllocation)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrPurposeDescriptionEn in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrPurposeDescriptionEn() As EntityField
			Get
				' The purpose descriptions are ordinals 10 and 11. In CustomerAllocationFieldIndex
				' those slots hold BlnPaidFullInCash and StrTransactionTypeEn, so the layouts part
				' ways here.
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrPurposeDescriptionEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrPurposeDescriptionAr in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrPurposeDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrPurposeDescriptionAr)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrEmployeePurposeId in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrEmployeePurposeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrEmployeePurposeId)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeEn in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrTransactionTypeEn)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrTransactionTypeAr in the Entity Class: EmployeeAllocation</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As EntityField
			Get
				' This is the last real field, ordinal 14. __All is 15, the field count, and has
				' no accessor.
				Return EntityFieldFactory.Create(EmployeeAllocationFieldIndex.StrTransactionTypeAr)
			End Get
		End Property	
	End Class

End Namespace
