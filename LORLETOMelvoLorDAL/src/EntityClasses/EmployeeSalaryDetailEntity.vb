' Salary detail entity keyed by a salary id together with an employee id. All constructors pass
' both key parts, in that order, to EmployeeSalaryDetailEntityBase. The added read-only properties
' copy single fields from the related currency, employee, payment type, cash account, bank account
' and cheque entities for display. They come in English and Arabic where both exist, with no
' fallback text.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeSalaryDetailEntity
		Inherits EmployeeSalaryDetailEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal strEmployeeId As String)
			' Order matters: the salary id comes first and the employee id second. Swapping them
			' builds a different composite key.
			MyBase.New(strEmployeeSalaryId, strEmployeeId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal strEmployeeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeSalaryId, strEmployeeId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal strEmployeeId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeSalaryId, strEmployeeId, validator)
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
				Return Me.Currency.StrDescriptionEn
			End Get
		End Property
		Public ReadOnly Property StrCurrencyDescriptionAr() As String
			Get
				Return Me.Currency.StrDescriptionAr
			End Get
		End Property

		''' <summary>
		''' The names here differ from the voucher entities (StrEmployeeNameEn, not StrFullNameEn),
		''' though the value comes from the same employee full-name property.
		''' </summary>
		Public ReadOnly Property StrEmployeeNameEn() As String
			Get
				Return Me.Employee.StrFullNameEn
			End Get
		End Property

		Public ReadOnly Property StrPaymentTypeEn() As String
			Get
				Return Me.PaymentType.StrPaymentTypeEn
			End Get
		End Property

		''' <summary>
		''' Returns the cash account description with no main/inactive filtering.
		''' </summary>
		Public ReadOnly Property StrCashAccountEn() As String
			Get
				Return Me.CashAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrBankAccountEn() As String
			Get
				Return Me.BankAccount.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' Has no Arabic counterpart. It returns the cheque number string from the related
		''' AccountCheque entity unchanged.
		''' </summary>
		Public ReadOnly Property StrCheckNumber() As String
			Get
				Return Me.AccountCheque.StrChequeNumber
			End Get
		End Property

		Public ReadOnly Property StrEmployeeNameAr() As String
			Get
				Return Me.Employee.StrFullNameAr
			End Get
		End Property

		Public ReadOnly Property StrPaymentTypeAr() As String
			Get
				Return Me.PaymentType.StrPaymentTypeAr
			End Get
		End Property

		Public ReadOnly Property StrCashAccountAr() As String
			Get
				Return Me.CashAccount.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrBankAccountAr() As String
			Get
				Return Me.BankAccount.StrDescriptionAr
			End Get
		End Property
	End Class
End Namespace
