' Receipt voucher entity that forwards every constructor to EmployeeReceiptVoucherEntityBase. It
' exposes read-only English/Arabic pairs taken from the related currency, employee, payment type,
' bank account, cash account, bank and purpose entities. Each property is a single read from one
' related object with no checks or fallback text. It carries the same property names as the
' payment voucher entity and adds the bank name pair.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeReceiptVoucherEntity
		Inherits EmployeeReceiptVoucherEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String)
			MyBase.New(strEmployeeReceiptVoucherId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeReceiptVoucherId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeReceiptVoucherId, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region

		''' <summary>
		''' The property names match those on EmployeePaymentVoucherEntity, so code written against
		''' these names can read either voucher type.
		''' </summary>
		Public ReadOnly Property StrCurrencyDescriptionEn() As String
			Get
				Return Me.Currency.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrCurrencyDescriptionAr() As String
			Get
				Return Me.Currency.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrFullNameEn() As String
			Get
				Return Me.Employee.StrFullNameEn
			End Get
		End Property

		Public ReadOnly Property StrFullNameAr() As String
			Get
				Return Me.Employee.StrFullNameAr
			End Get
		End Property

		''' <summary>
		''' The m prefix is part of the public name and matches the payment voucher property, so
		''' both bind the same way.
		''' </summary>
		Public ReadOnly Property mStrPaymentTypeEn() As String
			Get
				Return Me.PaymentType.StrPaymentTypeEn
			End Get
		End Property

		Public ReadOnly Property mStrPaymentTypeAr() As String
			Get
				Return Me.PaymentType.StrPaymentTypeAr
			End Get
		End Property

		Public ReadOnly Property StrBankAccountDescriptionEn() As String
			Get
				Return Me.BankAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrBankAccountDescriptionAr() As String
			Get
				Return Me.BankAccount.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrCashAccountDescriptionEn() As String
			Get
				Return Me.CashAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrCashAccountDescriptionAr() As String
			Get
				Return Me.CashAccount.StrDescriptionAr
			End Get
		End Property

		''' <summary>
		''' Read through the Bank relation, not BankAccount, so it reflects whichever bank record
		''' the voucher itself references.
		''' </summary>
		Public ReadOnly Property StrBankNameEn() As String
			Get
				Return Me.Bank.StrBankNameEn
			End Get
		End Property

		Public ReadOnly Property StrBankNameAr() As String
			Get
				Return Me.Bank.StrBankNameAr
			End Get
		End Property

		''' <summary>
		''' The purpose text is returned raw. The account filtering that EmployeePurposeEntity
		''' applies to its own account description is not used here.
		''' </summary>
		Public ReadOnly Property StrPurposeDescriptionEn() As String
			Get
				Return Me.EmployeePurpose.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrPurposeDescriptionAr() As String
			Get
				Return Me.EmployeePurpose.StrDescriptionAr
			End Get
		End Property
	End Class
End Namespace
