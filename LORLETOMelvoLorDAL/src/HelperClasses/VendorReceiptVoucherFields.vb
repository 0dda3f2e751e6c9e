Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity VendorReceiptVoucherEntity
	''' </summary>
	Public Class VendorReceiptVoucherFields
	
		''' <summary>
		''' Creates a new CntId field instance
		''' </summary>	
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' This class has the largest field set of the three. Besides the fields common to
				' all, it adds BlnDepositToCashAccount, BlnDeposited and StrBankDepositId, which
				' the debit memo and payment voucher classes lack.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.CntId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorReceiptVoucherId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorReceiptVoucherId() As EntityField
			Get
				' Receipt vouchers are identified through StrVendorReceiptVoucherId. The shared
				' CntId name resolves to VendorReceiptVoucherFieldIndex.CntId here, not to the
				' same member on the other entities.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrVendorReceiptVoucherId)
			End Get
		End Property
		''' <summary>
		''' Creates a new IntPaymentTypeId field instance
		''' </summary>	
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.IntPaymentTypeId)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnDepositToCashAccount field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnDepositToCashAccount() As EntityField
			Get
				' BlnDepositToCashAccount and StrCashAccountId are independent fields, and this
				' class keeps no link between the flag and the account.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnDepositToCashAccount)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrCashAccountId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrCashAccountId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVendorId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrVendorId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrCurrencyId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrCurrencyId)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecExchangeRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DecExchangeRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountRate field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DecAmountRate)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmount field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DecAmount)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrBankId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrBankId() As EntityField
			Get
				' StrBankId comes before StrBankAccountId here, while the payment voucher class
				' lists them the other way round. The order of properties does not matter because
				' each getter names its enum member directly.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrBankId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrBankAccountId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrBankAccountId)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrChequeNo field instance
		''' </summary>	
		Public Shared ReadOnly Property StrChequeNo() As EntityField
			Get
				' Receipt vouchers have no StrChequeId; only StrChequeNo and DtmChequeDate
				' describe the cheque. Code shared with payment vouchers must not reach for a
				' cheque id field on this type.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrChequeNo)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmChequeDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmChequeDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DtmChequeDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrRemarks field instance
		''' </summary>	
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrRemarks)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnPosted field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmPostedDate field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrGeneralLedgerId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountReconciled field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DecAmountReconciled)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new DecAmountAllocated field instance
		''' </summary>	
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DecAmountAllocated)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnDeposited field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnDeposited() As EntityField
			Get
				' BlnDeposited and StrBankDepositId exist only on receipt vouchers, so queries
				' spanning all three documents cannot filter on deposit status.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnDeposited)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrBankDepositId field instance
		''' </summary>	
		Public Shared ReadOnly Property StrBankDepositId() As EntityField
			Get
				' StrBankDepositId is a separate field from StrBankId and StrBankAccountId, each
				' with its own index member.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrBankDepositId)
			End Get
		End Property
		''' <summary>
		''' Creates a new BlnVoid field instance
		''' </summary>	
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>
		''' Creates a new SintRecVer field instance
		''' </summary>	
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>
		''' Creates a new DtmDateEntered field instance
		''' </summary>	
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrUserName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrTerminalName field instance
		''' </summary>	
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>
		''' Creates a new StrVer field instance
		''' </summary>	
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' Adding a field means adding a getter that names a member of
				' VendorReceiptVoucherFieldIndex. A member that does not exist in that enum stops
				' this class from compiling.
				Return EntityFieldFactory.Create(VendorReceiptVoucherFieldIndex.StrVer)
			End Get
		End Property
	End Class


End Namespace
