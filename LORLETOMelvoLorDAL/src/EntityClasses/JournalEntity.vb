' Journal header entity keyed by a string journal id. It has pass-through constructors and two
' read-only properties that show the related currency's description in English and Arabic.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class JournalEntity
		Inherits JournalEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String)
			' Only the id is passed on; fetching and access to the related currency are left to
			' the base class.
			MyBase.New(strJournalId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strJournalId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal validator As IValidator)
			MyBase.New(strJournalId, validator)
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
		''' Returns the related currency text unchanged, without the empty-text fallback used by the
		''' account properties of other entities here.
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

	End Class
End Namespace
