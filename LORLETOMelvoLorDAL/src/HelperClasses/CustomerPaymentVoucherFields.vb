Option Strict On
Option Explicit On
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' These are Shared accessors with no stored state. Each property hands one
	''' CustomerPaymentVoucherFieldIndex member to EntityFieldFactory, and that member alone picks
	''' the column. Keep the property name and the enum member name identical when editing.
	''' </summary>
	Public Class CustomerPaymentVoucherFields
	
		''' <summary>Creates a new CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField 
			Get
				' CType under Option Strict On throws InvalidCastException for a factory result
				' that is not an EntityField. It returns Nothing unchanged when the factory
				' returns Nothing.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerPaymentVoucherId field instance</summary>
		Public Shared ReadOnly Property StrCustomerPaymentVoucherId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrCustomerPaymentVoucherId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new IntPaymentTypeId field instance</summary>
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField 
			Get
				' This is the only Int-prefixed field of the voucher. Values compared against it
				' must match the column's type, not the string type used by the Str-prefixed id
				' fields.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.IntPaymentTypeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerId field instance</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecAmountRate field instance</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField 
			Get
				' DecAmountRate and DecAmount differ only by suffix but map to different enum
				' members. Choosing the wrong one in a sum or sort still produces numbers, only
				' from the other column.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecAmount field instance</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DecAmount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrChequeId field instance</summary>
		Public Shared ReadOnly Property StrChequeId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrChequeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrChequeNo field instance</summary>
		Public Shared ReadOnly Property StrChequeNo() As EntityField 
			Get
				' StrChequeNo and StrChequeId are separate columns. A lookup by cheque number must
				' use this descriptor, not the id one.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrChequeNo), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmChequeDate field instance</summary>
		Public Shared ReadOnly Property DtmChequeDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DtmChequeDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrBankAccountId field instance</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField 
			Get
				' StrBankAccountId and StrCashAccountId are separate columns. Nothing here
				' requires that only one is filled, so a filter over either account must test each
				' column itself.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCashAccountId field instance</summary>
		Public Shared ReadOnly Property StrCashAccountId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrCashAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField 
			Get
				' BlnPosted and DtmPostedDate are read independently. Filtering on one says
				' nothing about the value of the other.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnReconciled field instance</summary>
		Public Shared ReadOnly Property BlnReconciled() As EntityField 
			Get
				' The flag and DecAmountReconciled are stored apart, and this class does not keep
				' them in step. A query that relies on both must test both.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecAmountReconciled field instance</summary>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField 
			Get
				' The same holds for BlnAllocated and DecAmountAllocated: two columns, each
				' reached through its own enum member.
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.BlnVoid), EntityField)
			End Get
		End Property


		''' <summary>Creates a new SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerPaymentVoucherFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class
End Namespace
