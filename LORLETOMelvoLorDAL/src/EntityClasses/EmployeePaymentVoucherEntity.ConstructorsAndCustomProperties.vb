' Payment voucher entity whose constructors pass straight through to
' EmployeePaymentVoucherEntityBase. Its extra read-only properties flatten related entities for
' display. Each property reads one field of one related object (currency, employee, payment type,
' bank account, cash account or purpose) in an English and an Arabic form. There is no fallback
' text, so the value shown is exactly what the related entity holds.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeePaymentVoucherEntity
		Inherits EmployeePaymentVoucherEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeePaymentVoucherId As String)
			MyBase.New(strEmployeePaymentVoucherId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeePaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeePaymentVoucherId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeePaymentVoucherId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeePaymentVoucherId, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region

		Public ReadOnly Property StrCurrencyDescriptionEn() As String
			Get
				' Each En/Ar pair reads the same related entity, so both values change together
				' when the voucher's currency reference changes.
				Return Me.Currency.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrCurrencyDescriptionAr() As String
			Get
				Return Me.Currency.StrDescriptionAr
			End Get
		End Property

		''' <summary>
		''' Uses the employee's own full-name property instead of building a name here, so the name
		''' text comes from the employee entity.
		''' </summary>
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
		''' The leading lower-case m is part of the public property name, and anything that binds to
		''' it by name must use it exactly as written.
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

		''' <summary>
		''' Bank and cash account descriptions are returned without the main/inactive filtering that
		''' the account properties of other entities here apply.
		''' </summary>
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
