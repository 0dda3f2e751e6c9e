' Exposes every column of the employee receipt voucher entity as a Shared read-only property that
' returns an LLBLGen EntityField. Each getter passes one member of
' EmployeeReceiptVoucherFieldIndex to EntityFieldFactory.Create and converts the result to
' SD.LLBLGen.Pro.ORMSupportClasses.EntityField with CType. The class stores nothing, so reading a
' property always goes back to the factory, and no property depends on another having been read
' first. Its shape mirrors the payment voucher field class, but the two field sets differ and are
' driven by separate enums. Option Strict Off permits implicit narrowing conversions and late
' binding here.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeeReceiptVoucherEntity</summary>
	Public Class EmployeeReceiptVoucherFields

		''' <summary>Creates a new EmployeeReceiptVoucherFields class</summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' The column is chosen solely by the enum member handed to the factory. In this class each
		''' property name equals its enum member, so a copied getter left with the old member would
		''' quietly return the wrong column's field.
		''' </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Because CType converts explicitly, a factory result that is not an EntityField
				' raises InvalidCastException at the point of reading. A Nothing result is
				' returned as Nothing.
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeeReceiptVoucherId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrEmployeeReceiptVoucherId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property IntPaymentTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.IntPaymentTypeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' BlnDepositToCashAccount has no counterpart among the payment voucher fields. Shared code
		''' that handles both voucher kinds cannot assume this column exists on payments.
		''' </summary>
		Public Shared ReadOnly Property BlnDepositToCashAccount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnDepositToCashAccount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrCashAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DtmDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrEmployeeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeePurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrEmployeePurposeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrCurrencyId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' DecExchangeRate, DecAmountRate and DecAmount are independent descriptors here. None is
		''' derived from another, and this class reads no stored amount or rate.
		''' </summary>
		Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DecExchangeRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DecAmountRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DecAmount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' This class has StrChequeNo and DtmChequeDate but, unlike the payment voucher fields, no
		''' StrChequeId. A filter written against payment cheques by that id has no equivalent field
		''' here.
		''' </summary>
		Public Shared ReadOnly Property StrChequeNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrChequeNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmChequeDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DtmChequeDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' StrBankId exists here alongside StrBankAccountId, while the payment voucher fields carry
		''' only StrBankAccountId.
		''' </summary>
		Public Shared ReadOnly Property StrBankId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrBankId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrBankAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrRemarks), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' BlnPosted, DtmPostedDate and StrGeneralLedgerId are plain descriptors like the rest. The
		''' class performs no check tying a posted flag to a posted date or a ledger id.
		''' </summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnPosted), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmPostedDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DtmPostedDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrGeneralLedgerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrGeneralLedgerId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' BlnReconciled with DecAmountReconciled, and BlnAllocated with DecAmountAllocated, pair
		''' up by name. Each is still a separate factory call here, and nothing in this class keeps
		''' a flag consistent with its amount.
		''' </summary>
		Public Shared ReadOnly Property BlnReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnReconciled), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DecAmountReconciled), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DecAmountAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' BlnDeposited and StrBankDepositId are also receipt-only fields. As with every property
		''' here, the result describes the column and says nothing about whether a particular
		''' receipt has been deposited.
		''' </summary>
		Public Shared ReadOnly Property BlnDeposited() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnDeposited), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankDepositId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrBankDepositId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.BlnVoid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' A new column needs a matching member in EmployeeReceiptVoucherFieldIndex before a
		''' property in this shape will compile, because referring to an enum member that does not
		''' exist is a compile-time error.
		''' </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeeReceiptVoucherFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

	End Class

End Namespace
