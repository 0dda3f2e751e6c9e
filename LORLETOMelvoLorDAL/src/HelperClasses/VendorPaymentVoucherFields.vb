Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity VendorPaymentVoucherEntity
	''' </summary>
	Public Class VendorPaymentVoucherFields
	
		''' <summary>
		''' Creates a new CntId field instance
		''' </summary>	
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The getter stores nothing. The enum member named in the call decides the column,
				' not the property's name or its place in this class. Reordering properties
				' therefore changes nothing, while naming the wrong enum member returns a
				' different field with no error.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.CntId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorPaymentVoucherId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorPaymentVoucherId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrVendorPaymentVoucherId)
			End Get
		End Property
		''' <summary>
		''' Creates a new IntPaymentTypeId field instance
		''' </summary>	
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
			Get
				' IntPaymentTypeId is shared with receipt vouchers but is absent from debit memos.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.IntPaymentTypeId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrVendorId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrCurrencyId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				' The currency and rate fields have the same names as on debit memos and receipt
				' vouchers. Even so, VendorPaymentVoucherFields.StrCurrencyId and
				' VendorDebitMemoFields.StrCurrencyId come from different enums and belong to
				' different entities.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrCurrencyId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecExchangeRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DecExchangeRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DecAmountRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmount field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DecAmount)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrChequeId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrChequeId() As EntityField
			Get
				' StrChequeId appears only here. The receipt voucher class has StrChequeNo and
				' DtmChequeDate but no StrChequeId, so code that reads cheque details from both
				' voucher kinds cannot count on it.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrChequeId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrChequeNo field instance
		''' </summary>	
		Public Shared ReadOnly Property StrChequeNo() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrChequeNo)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmChequeDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmChequeDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DtmChequeDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrBankAccountId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				' StrBankAccountId, StrCashAccountId and StrBankId are separate fields, and
				' choosing one in a filter does not involve the others. The receipt voucher class
				' lists the same three in another order, which has no effect because each is
				' looked up by enum member.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrBankAccountId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrCashAccountId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrCashAccountId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrBankId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrBankId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrBankId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrRemarks field instance
		''' </summary>	
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrRemarks)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnPosted field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmPostedDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrGeneralLedgerId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.BlnReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				' DecAmountReconciled and DecAmountAllocated are fields in their own right;
				' nothing here ties them to BlnReconciled, BlnAllocated or DecAmount.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DecAmountReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DecAmountAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnVoid field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>
		''' Creates a new SintRecVer field instance
		''' </summary>	
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDateEntered field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrUserName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrTerminalName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVer field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' StrVer is a different field from SintRecVer, and each has its own index member.
				Return EntityFieldFactory.Create(VendorPaymentVoucherFieldIndex.StrVer)
			End Get
		End Property
	End Class


End Namespace
