Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the VendorAllocation Entity</summary>
	Public Class VendorAllocationFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrEntityType.</summary>
		Public Shared ReadOnly Property StrEntityType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every getter here passes VendorAllocationFieldIndex. Names shared with
				' UndepositedPaymentsFields point at this entity's fields, not that one's.
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrEntityType)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DtmTrxDate.</summary>
		Public Shared ReadOnly Property DtmTrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Each read calls the factory again, because nothing is cached.
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.DtmTrxDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTrxNo.</summary>
		Public Shared ReadOnly Property StrTrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrTrxNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DecTrxAmount.</summary>
		Public Shared ReadOnly Property DecTrxAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.DecTrxAmount)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrVendorId.</summary>
		Public Shared ReadOnly Property StrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrVendorId)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnPosted.</summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnVoid.</summary>
		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DecAmountAllocated.</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DecAmountAllocated is a field separate from DecTrxAmount, and this class derives
				' nothing from the pair. Any difference between them, such as 500 and 200 giving
				' 300, has to be computed in the query.
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.DecAmountAllocated)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnAllocated.</summary>
		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnAllocated is read independently of DecAmountAllocated. This class does not
				' keep the flag and the amount in step.
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTrxAllocation.</summary>
		Public Shared ReadOnly Property StrTrxAllocation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrTrxAllocation has no counterpart in UndepositedPaymentsFields.
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrTrxAllocation)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(VendorAllocationFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
	End Class
End Namespace
