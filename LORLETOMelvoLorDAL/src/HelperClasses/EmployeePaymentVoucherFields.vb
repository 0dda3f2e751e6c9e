' Exposes every column of the employee payment voucher entity as a Shared read-only property that
' returns an LLBLGen EntityField. Each getter follows one path: it hands a member of
' EmployeePaymentVoucherFieldIndex to EntityFieldFactory.Create and converts the returned object
' to SD.LLBLGen.Pro.ORMSupportClasses.EntityField with CType. The class has no fields and no
' cache, so every read of a property calls the factory again. No call order between properties
' matters, and no instance is needed to reach them. Option Strict Off permits implicit narrowing
' conversions and late binding in this file, although the getters convert explicitly.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeePaymentVoucherEntity</summary>
	Public Class EmployeePaymentVoucherFields

		''' <summary>Creates a new EmployeePaymentVoucherFields class</summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' A property is bound to its column only by the enum member it passes to the factory, not
		''' by its own name. In this class each property name matches its enum member, so a getter
		''' copied without changing the enum member would quietly return another column's field.
		''' </summary>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' CType performs an explicit conversion, so if Create hands back an object that is
				' not an EntityField, this line throws InvalidCastException on the first read. If
				' Create returns Nothing, the property returns Nothing.
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.CntId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' Nothing in this class marks any field as a key or sets anything on it. The object Create
		''' returns passes through unchanged apart from the cast.
		''' </summary>
		Public Shared ReadOnly Property StrEmployeePaymentVoucherId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrEmployeePaymentVoucherId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property IntPaymentTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.IntPaymentTypeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DtmDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrEmployeeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrEmployeePurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrEmployeePurposeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrCurrencyId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' DecExchangeRate, DecAmountRate and DecAmount are three independent fields here. The
		''' class computes nothing from them and returns only the field descriptor, never a
		''' voucher's stored value.
		''' </summary>
		Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DecExchangeRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DecAmountRate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DecAmount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' StrChequeId appears among the payment voucher fields but not among the receipt voucher
		''' fields. Code that builds the same filter for both voucher kinds therefore cannot use
		''' this property for receipts.
		''' </summary>
		Public Shared ReadOnly Property StrChequeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrChequeId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrChequeNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrChequeNo), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmChequeDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DtmChequeDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrBankAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrCashAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrRemarks), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' The returned field describes the column, not any row. Reading BlnPosted or DtmPostedDate
		''' here says nothing about whether a given voucher has been posted.
		''' </summary>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.BlnPosted), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmPostedDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DtmPostedDate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrGeneralLedgerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrGeneralLedgerId), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property BlnReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.BlnReconciled), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DecAmountReconciled), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.BlnAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DecAmountAllocated), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.BlnVoid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.SintRecVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.DtmDateEntered), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrUserName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrTerminalName), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

		''' <summary>
		''' To expose another column, add a property in this same shape that names a member of
		''' EmployeePaymentVoucherFieldIndex. Referring to a member missing from that enum is a
		''' compile-time error, so the column has to exist in the enum before it can appear here.
		''' </summary>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return CType(EntityFieldFactory.Create(EmployeePaymentVoucherFieldIndex.StrVer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField)
			End Get
		End Property

	End Class

End Namespace
