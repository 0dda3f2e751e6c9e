Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses
	''' <summary>Field Factory for the ServicePurchase entity.</summary>
	Public Class ServicePurchaseFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The index comes from ServicePurchaseFieldIndex. Same-named properties in other
				' classes, such as CntId or StrVendorId in RequestForProposalFields, refer to
				' other entities' columns.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_SERVICE_PURCHASE_ID</summary>
		Public Shared ReadOnly Property StrServicePurchaseId() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrServicePurchaseId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_DATE</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DtmDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_VENDOR_ID</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrVendorId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_ORIGINAL_DOCUMENT</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				' StrOriginalDocument and StrOriginalDocumentType are separate columns. A filter
				' on the document value alone does not restrict its type.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrOriginalDocument)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_ORIGINAL_DOCUMENT_TYPE</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrOriginalDocumentType)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_CURRENCY_ID</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrCurrencyId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_EXPENSES</summary>
		Public Shared ReadOnly Property DecExpenses() As EntityField
			Get
				' DecExpenses, DecExchangeRate, DecTransactionDiscount and DecTransactionAmount
				' are each their own column. Nothing in this class computes one from the others.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DecExpenses)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_EXCHANGE_RATE</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DecExchangeRate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_REMARKS</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrRemarks)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_VENDOR_PURCHASE_NUMBER</summary>
		Public Shared ReadOnly Property StrVendorPurchaseNumber() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrVendorPurchaseNumber)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_TRANSACTION_DISCOUNT</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DecTransactionDiscount)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_TRANSACTION_AMOUNT</summary>
		Public Shared ReadOnly Property DecTransactionAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DecTransactionAmount)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_POSTED</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted, DtmPostedDate and StrGeneralLedgerId are independent columns, so a
				' filter on one does not constrain the rest.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.BlnPosted)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_POSTED_DATE</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DtmPostedDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_GENERAL_LEDGER_ID</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrGeneralLedgerId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_EXPECTED_PAYMENT_DATE</summary>
		Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DtmExpectedPaymentDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_ALLOCATED</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				' BlnAllocated and DecAmountAllocated are separate columns. Filtering on the flag
				' alone does not test the amount.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.BlnAllocated)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_AMOUNT_ALLOCATED</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DecAmountAllocated)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_VOID</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.BlnVoid)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: sint_rec_ver</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' This starts the five lower-case audit columns shared by name with the voucher
				' and request classes. Here they map through ServicePurchaseFieldIndex.
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.SintRecVer)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: dtm_date_entered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.DtmDateEntered)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_user_name</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrUserName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_terminal_name</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrTerminalName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_ver</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(ServicePurchaseFieldIndex.StrVer)
			End Get
		End Property 

	End Class

End Namespace
