Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BankAccountEntity
	''' </summary>
	Public Class BankAccountFields
	
		''' <summary>Creates a new BankAccountEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Nothing is cached in this class. Every read calls the factory again, so two
				' reads are two separate calls. DirectCast throws InvalidCastException if the
				' factory returns something that is not an EntityField, and passes Nothing through
				' unchanged.
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.IntFiscalYear), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrBankAccountId field instance</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				' Only the index enum member picks the column; the property name plays no part. A
				' property given the wrong index would still compile and would quietly refer to a
				' different column.
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrBankId field instance</summary>
		Public Shared ReadOnly Property StrBankId() As EntityField
			Get
				' BankFields also has a StrBankId, but that one is built from BankFieldIndex. This
				' one belongs to BankAccountEntity, so use the class that matches the entity each
				' side of a filter or join refers to.
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrBankId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrBankBranch field instance</summary>
		Public Shared ReadOnly Property StrBankBranch() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrBankBranch), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrDescriptionEn field instance</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrDescriptionEn), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrDescriptionAr field instance</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrDescriptionAr), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrAccountId field instance</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrAccountId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrAccountNumber field instance</summary>
		Public Shared ReadOnly Property StrAccountNumber() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrAccountNumber), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.DecOpeningBalance field instance</summary>
		Public Shared ReadOnly Property DecOpeningBalance() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.DecOpeningBalance), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.DtmOpeningBalanceDate field instance</summary>
		Public Shared ReadOnly Property DtmOpeningBalanceDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.DtmOpeningBalanceDate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankAccountEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankAccountFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
