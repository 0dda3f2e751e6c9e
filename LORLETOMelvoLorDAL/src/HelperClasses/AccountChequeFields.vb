Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field creation class for the AccountCheque entity.</summary>
	Public Class AccountChequeFields

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new field instance for CntId</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each access calls the factory again and nothing is cached. The
				' AccountChequeFieldIndex member chooses the field, so property and index must
				' stay paired. DirectCast throws InvalidCastException if the factory returns
				' anything other than an EntityField.
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntFiscalYear</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.IntFiscalYear), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrChequeId</summary>
		Public Shared ReadOnly Property StrChequeId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrChequeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrBankAccountId</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				' This field belongs to the AccountCheque entity. Comparing it with a field of
				' Account requires taking that field from AccountFields, not from this class.
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrChequeNumber</summary>
		Public Shared ReadOnly Property StrChequeNumber() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrChequeNumber), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrPaidTo</summary>
		Public Shared ReadOnly Property StrPaidTo() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrPaidTo), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrEntityType</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrEntityType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrTransactionId</summary>
		Public Shared ReadOnly Property StrTransactionId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrTransactionId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecAmount</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.DecAmount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnUsed</summary>
		Public Shared ReadOnly Property BlnUsed() As EntityField
			Get
				' BlnUsed and BlnVoid are separate fields, and a filter on one does not constrain
				' the other.
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.BlnUsed), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnVoid</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for SintRecVer</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The same five trailing field names appear in the other field classes, each
				' backed by a different index enum, so they are not interchangeable across
				' classes.
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateEntered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrUserName</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrTerminalName</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrVer</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountChequeFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
