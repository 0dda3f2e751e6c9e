' General ledger entry entity with an integer key, pass-through constructors and read-only
' properties that look up related data by id each time they are read. The account properties build
' a new AccountEntity from StrAccountId on every access and treat an entity still marked IsNew as
' not found. The transaction-type properties do the same with TransactionTypeEntity after
' stripping "Entity" from the stored type name. CalculatedBalance is kept only in a private field,
' not among the entity's fields.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class GeneralLedgerEntity
		Inherits GeneralLedgerEntityBase

#Region "Class Member Declarations"
		Private mCalculatedBalance As Double
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32)
			MyBase.New(cntId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(cntId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32, ByVal validator As IValidator)
			MyBase.New(cntId, validator)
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
				' A new AccountEntity is created on each read, so repeated reads repeat the
				' lookup, and nothing is shared between the En, Ar and type properties.
				Dim objAccount As New AccountEntity(Me.StrAccountId)

				If objAccount.IsNew Then
					Return "Account NOT Found!"
				End If
				If objAccount.BlnMain OrElse Not objAccount.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return objAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrAccountDescriptionAr() As String
			Get
				Dim objAccount As New AccountEntity(Me.StrAccountId)

				If objAccount.IsNew Then
					Return "Account NOT Found!"
				End If
				If objAccount.BlnMain OrElse Not objAccount.BlnActive Then
					Return "Account NOT Found!"
				End If

				Return objAccount.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property IntAccountType() As Integer
			Get
				Dim objAccount As New AccountEntity(Me.StrAccountId)

				If objAccount.IsNew Then
					' Zero stands for a missing, main or inactive account alike, so callers cannot
					' tell those cases apart from the returned number.
					Return 0
				End If
				If objAccount.BlnMain OrElse Not objAccount.BlnActive Then
					Return 0
				End If

				Return objAccount.IntAccountType
			End Get
		End Property

		Public ReadOnly Property StrTrxTypeDescriptionAr() As String
			Get
				Dim strTypeName As String
				' Replace removes every case-sensitive occurrence, so a stored value of
				' "JournalEntity" is looked up as "Journal".
				If Me.StrTransactionType.Contains("Entity") Then
					strTypeName = Me.StrTransactionType.Replace("Entity", "")
				Else
					strTypeName = Me.StrTransactionType
				End If
				Dim objTrxType As TransactionTypeEntity = New TransactionTypeEntity(strTypeName)
				If objTrxType.IsNew Then
					Return "Type NOT Found!"
				End If
				Return objTrxType.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrTrxTypeDescriptionEn() As String
			Get
				Dim strTypeName As String
				If Me.StrTransactionType.Contains("Entity") Then
					strTypeName = Me.StrTransactionType.Replace("Entity", "")
				Else
					strTypeName = Me.StrTransactionType
				End If
				Dim objTrxType As TransactionTypeEntity = New TransactionTypeEntity(strTypeName)
				If objTrxType.IsNew Then
					Return "Type NOT Found!"
				End If
				Return objTrxType.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' Only callers set and read this value; nothing in this class computes it, and it starts
		''' at 0.
		''' </summary>
		Public Property CalculatedBalance() As Double
			Get
				Return mCalculatedBalance
			End Get
			Set(ByVal value As Double)
				mCalculatedBalance = value
			End Set
		End Property
	End Class
End Namespace
