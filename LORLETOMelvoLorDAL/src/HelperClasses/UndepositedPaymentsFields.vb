Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace HelperClasses
	''' <summary>Defines the entity field instance objects for the UndepositedPayments Entity</summary>
	Public Class UndepositedPaymentsFields
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrEntityType.</summary>
		Public Shared ReadOnly Property StrEntityType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrEntityType, DtmTrxDate, StrTrxNo, DecTrxAmount, BlnPosted, BlnVoid and
				' BlnAllocated share their names with VendorAllocationFields. Each getter here
				' still passes UndepositedPaymentsFieldIndex, so a copied getter must change its
				' enum.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrEntityType)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DtmTrxDate.</summary>
		Public Shared ReadOnly Property DtmTrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Each read calls the factory again, because this class caches nothing.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.DtmTrxDate)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTrxNo.</summary>
		Public Shared ReadOnly Property StrTrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrTrxNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field DecTrxAmount.</summary>
		Public Shared ReadOnly Property DecTrxAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.DecTrxAmount)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrCustomerId.</summary>
		Public Shared ReadOnly Property StrCustomerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The party here is StrCustomerId, where VendorAllocationFields uses StrVendorId.
				' Shared query code has to switch that field as well as the class.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrCustomerId)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnPosted.</summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnVoid.</summary>
		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnAllocated.</summary>
		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnAllocated, BlnDeposited and StrBankDepositId are three independent fields.
				' This class ties none of them to the others, so any link between the flag and the
				' deposit id is left to the query.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field BlnDeposited.</summary>
		Public Shared ReadOnly Property BlnDeposited() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.BlnDeposited)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrBankDepositId.</summary>
		Public Shared ReadOnly Property StrBankDepositId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrBankDepositId)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrCompanyNameEn.</summary>
		Public Shared ReadOnly Property StrCompanyNameEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The company name follows the same pattern as the type texts: separate English
				' and Arabic fields, each selected on its own.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrCompanyNameEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrCompanyNameAr.</summary>
		Public Shared ReadOnly Property StrCompanyNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrCompanyNameAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field IntPaymentTypeId.</summary>
		Public Shared ReadOnly Property IntPaymentTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The payment type appears both as IntPaymentTypeId and as the StrPaymentTypeEn
				' and StrPaymentTypeAr texts. Filtering on the id does not require selecting
				' either text.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.IntPaymentTypeId)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrChequeNo.</summary>
		Public Shared ReadOnly Property StrChequeNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrChequeNo has no counterpart in VendorAllocationFields.
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrChequeNo)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrPaymentTypeEn.</summary>
		Public Shared ReadOnly Property StrPaymentTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrPaymentTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrPaymentTypeAr.</summary>
		Public Shared ReadOnly Property StrPaymentTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrPaymentTypeAr)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeEn.</summary>
		Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrTransactionTypeEn)
			End Get
		End Property
		''' <summary>Gets the LORLETO.MelvoLor.DAL.EntityFields object, related to field StrTransactionTypeAr.</summary>
		Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return EntityFieldFactory.Create(UndepositedPaymentsFieldIndex.StrTransactionTypeAr)
			End Get
		End Property
	End Class
End Namespace
