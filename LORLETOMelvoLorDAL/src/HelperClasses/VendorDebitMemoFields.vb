Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity VendorDebitMemoEntity
	''' </summary>
	Public Class VendorDebitMemoFields
	
		''' <summary>
		''' Creates a new CntId field instance
		''' </summary>	
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class is Shared and keeps no backing field, so each read
				' calls the factory again and nothing is cached between calls here. Each getter
				' passes a member of VendorDebitMemoFieldIndex, which ties the field to this
				' entity alone.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.CntId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorDebitMemoId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorDebitMemoId() As EntityField
			Get
				' This identifier field has a name unique to debit memos. Code that works across
				' all three documents has to pick StrVendorDebitMemoId, StrVendorPaymentVoucherId
				' or StrVendorReceiptVoucherId by type.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrVendorDebitMemoId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrVendorId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrDebitMemoPurposeId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrDebitMemoPurposeId() As EntityField
			Get
				' StrDebitMemoPurposeId exists only on debit memos; neither voucher class offers
				' it.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrDebitMemoPurposeId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrCurrencyId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrCurrencyId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecExchangeRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' DecExchangeRate, DecAmountRate and DecAmount are three independent fields, and
				' this class derives none of them from the others.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DecExchangeRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DecAmountRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmount field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DecAmount)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrRemarks field instance
		''' </summary>	
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrRemarks)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnPosted field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' Debit memos have no payment type, cheque, bank or cash account fields. Shared
				' logic over the three documents can rely only on the fields these classes have in
				' common, such as BlnPosted, BlnReconciled, BlnAllocated and BlnVoid.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmPostedDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrGeneralLedgerId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.BlnReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DecAmountReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DecAmountAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnVoid field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>
		''' Creates a new SintRecVer field instance
		''' </summary>	
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer close all
				' three classes under the same names, but each resolves through its own entity's
				' index enum.
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDateEntered field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrUserName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrTerminalName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVer field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorDebitMemoFieldIndex.StrVer)
			End Get
		End Property
	End Class


End Namespace
