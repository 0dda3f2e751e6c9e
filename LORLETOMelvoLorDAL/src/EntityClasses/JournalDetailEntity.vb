' Journal line entity keyed by journal id plus line number. It has pass-through constructors and
' two description properties taken from the line's related account. Each returns the account
' description in its language only when that text is non-empty and the account is neither main nor
' inactive. Otherwise it returns "Account NOT Found!".
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class JournalDetailEntity
		Inherits JournalDetailEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Int32)
			' The line number is the second key part, so two lines of one journal differ only by
			' it.
			MyBase.New(strJournalId, intLineNo)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strJournalId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Int32, ByVal validator As IValidator)
			MyBase.New(strJournalId, intLineNo, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region
		Public ReadOnly Property StrDescriptionEn() As String
			Get
				If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
					Return "Account NOT Found!"
				End If
				' Example: an active account with BlnMain True and a description still returns the
				' fixed text, because BlnMain alone is enough to reject it.
				If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.Account.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrDescriptionAr() As String
			Get
				If String.IsNullOrEmpty(Me.Account.StrDescriptionAr) Then
					Return "Account NOT Found!"
				End If
				If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return Me.Account.StrDescriptionAr
			End Get
		End Property

	End Class
End Namespace
