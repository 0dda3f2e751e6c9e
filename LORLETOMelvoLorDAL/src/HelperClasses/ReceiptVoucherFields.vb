Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses
	''' <summary>Field Factory for the ReceiptVoucher entity.</summary>
	Public Class ReceiptVoucherFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The getter keeps no state and caches nothing. Every read calls
				' EntityFieldFactory.Create again, so a caller that needs this field in both a
				' filter and a sort reads the property twice.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_RECEIPT_VOUCHER_ID</summary>
		Public Shared ReadOnly Property StrReceiptVoucherId() As EntityField
			Get
				' This property takes its index from ReceiptVoucherFieldIndex.
				' ReceiptVoucherDetailFields has a property with the same name that takes its
				' index from ReceiptVoucherDetailFieldIndex. The two name columns of different
				' entities, so a predicate linking a voucher to its lines must take one side from
				' each class.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrReceiptVoucherId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_RECEIPT_TYPE</summary>
		Public Shared ReadOnly Property IntReceiptType() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.IntReceiptType)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_PAYMENT_TYPE_ID</summary>
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.IntPaymentTypeId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_DATE</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DtmDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_CURRENCY_ID</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrCurrencyId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_EXCHANGE_RATE</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' DecExchangeRate, DecAmountRate and DecAmount are three separate columns. Nothing
				' in this class derives one from another, so changing one in a query does not
				' touch the others.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DecExchangeRate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT_RATE</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DecAmountRate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DecAmount)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_CHEQUE_NO</summary>
		Public Shared ReadOnly Property StrChequeNo() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrChequeNo)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_CHEQUE_DATE</summary>
		Public Shared ReadOnly Property DtmChequeDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DtmChequeDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_BANK_ID</summary>
		Public Shared ReadOnly Property StrBankId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrBankId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_ACCOUNT_ID</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrAccountId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_REMARKS</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrRemarks)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_MAX_LINE_NO_DETAIL</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				' This column belongs to the voucher entity only. The per-line number is
				' ReceiptVoucherDetailFields.IntLineNo, and nothing in these classes keeps the two
				' in step.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.IntMaxLineNoDetail)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_POSTED</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted and DtmPostedDate are separate columns, so a filter on one does not
				' constrain the other.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.BlnPosted)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_POSTED_DATE</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DtmPostedDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_GENERAL_LEDGER_ID</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrGeneralLedgerId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_RECONCILED</summary>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.BlnReconciled)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT_RECONCILED</summary>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DecAmountReconciled)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_VOID</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.BlnVoid)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: sint_rec_ver</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' This is the first of five columns (through StrVer) whose mapped names are lower
				' case, unlike the rest of the entity. The same five also appear in
				' RequestForProposalFields and ServicePurchaseFields, each bound to its own
				' entity's index enum.
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.SintRecVer)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: dtm_date_entered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.DtmDateEntered)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_user_name</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrUserName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_terminal_name</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrTerminalName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_ver</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherFieldIndex.StrVer)
			End Get
		End Property 

	End Class

	''' <summary>Field Factory for the ReceiptVoucherDetail entity.</summary>
	Public Class ReceiptVoucherDetailFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The index comes from ReceiptVoucherDetailFieldIndex. When a query spans voucher
				' and lines, CntId must come from the class of the entity meant, because both
				' classes expose a CntId.
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_RECEIPT_VOUCHER_ID</summary>
		Public Shared ReadOnly Property StrReceiptVoucherId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_LINE_NO</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				' IntLineNo and IntSort are distinct columns. Ordering lines by IntSort need not
				' match their IntLineNo order.
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.IntLineNo)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_SORT</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.IntSort)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_ACCOUNT_ID</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.StrAccountId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT_RATE</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.DecAmountRate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.DecAmount)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_DETAIL</summary>
		Public Shared ReadOnly Property StrDetail() As EntityField
			Get
				Return EntityFieldFactory.Create(ReceiptVoucherDetailFieldIndex.StrDetail)
			End Get
		End Property 

	End Class

End Namespace
