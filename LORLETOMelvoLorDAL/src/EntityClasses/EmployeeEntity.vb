' Employee entity that forwards its constructors to EmployeeEntityBase and adds read-only display
' properties resolved through related entities. The five account properties share one rule. They
' return the related account's English description only when that text is non-empty, the account
' is not BlnMain and it is BlnActive. Otherwise they return the fixed text "Account NOT Found!".
' The nationality, job title and department properties read the related entity's English
' description with no such filtering.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class EmployeeEntity
		Inherits EmployeeEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeId As String)
			MyBase.New(strEmployeeId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strEmployeeId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strEmployeeId As String, ByVal validator As IValidator)
			MyBase.New(strEmployeeId, validator)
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
		''' The checks run in order: an empty or null description is caught first, then the
		''' main/inactive test. Example: an account with a description, BlnMain False and BlnActive
		''' False yields "Account NOT Found!", so an inactive account looks the same as one with no
		''' description.
		''' </summary>
		Public ReadOnly Property StrSalaryAccountDescription() As String
			Get
				If String.IsNullOrEmpty(Me.AccountSalary.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				' OrElse stops as soon as BlnMain is True, so a main account is rejected without
				' reading BlnActive.
				If Me.AccountSalary.BlnMain OrElse Not Me.AccountSalary.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.AccountSalary.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' Applies the same three-step rule to AccountSocialSecurity. Callers can compare the
		''' result with the fixed text to see that the account was rejected.
		''' </summary>
		Public ReadOnly Property StrSocialSecurityAccountDescription() As String
			Get
				If String.IsNullOrEmpty(Me.AccountSocialSecurity.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				If Me.AccountSocialSecurity.BlnMain OrElse Not Me.AccountSocialSecurity.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.AccountSocialSecurity.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrLoanAccountDescription() As String
			Get
				If String.IsNullOrEmpty(Me.AccountLoan.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				If Me.AccountLoan.BlnMain OrElse Not Me.AccountLoan.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.AccountLoan.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrLeaveAllowanceAccountDescription() As String
			Get
				If String.IsNullOrEmpty(Me.AccountLeaveAllowance.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				If Me.AccountLeaveAllowance.BlnMain OrElse Not Me.AccountLeaveAllowance.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.AccountLeaveAllowance.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrIndemnityAllowanceAccountDescription() As String
			Get
				If String.IsNullOrEmpty(Me.AccountIndemnityAllowance.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				If Me.AccountIndemnityAllowance.BlnMain OrElse Not Me.AccountIndemnityAllowance.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.AccountIndemnityAllowance.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' There is no sentinel here. Whatever the related nationality holds, including an empty
		''' string, is returned as it is.
		''' </summary>
		Public ReadOnly Property StrNationalityDescription() As String
			Get
				Return Me.EmployeeNationality.StrDescriptionEn
			End Get
		End Property


		Public ReadOnly Property StrJobTitleDescription() As String
			Get
				Return Me.EmployeeJobTitle.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrDepartmentDescription() As String
			Get
				Return Me.EmployeeDepartment.StrDescriptionEn
			End Get
		End Property

	End Class
End Namespace
