' Miscellaneous income entity with pass-through constructors and two account description
' properties. Each returns the related account's text in its language when that text is non-empty
' and the account is neither main nor inactive. Any other case returns "Account NOT Found!".
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class MiscellaneousIncomeEntity
		Inherits MiscellaneousIncomeEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousIncomeId As String)
			MyBase.New(strMiscellaneousIncomeId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strMiscellaneousIncomeId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousIncomeId As String, ByVal validator As IValidator)
			MyBase.New(strMiscellaneousIncomeId, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region
		Public ReadOnly Property StrAccountDescriptionEn() As String
			Get
				' An empty or null English description ends the check here, before the account
				' flags are read.
				If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.Account.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrAccountDescriptionAr() As String
			Get
				If String.IsNullOrEmpty(Me.Account.StrDescriptionAr) Then
					Return "Account NOT Found!"
				End If
				' OrElse means a main account is rejected without reading BlnActive, and an
				' inactive non-main account is rejected by the second test.
				If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.Account.StrDescriptionAr
			End Get
		End Property
	End Class
End Namespace
