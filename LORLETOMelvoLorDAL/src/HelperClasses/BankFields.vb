Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BankEntity
	''' </summary>
	Public Class BankFields
	
		''' <summary>Creates a new BankEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every read calls the factory again with a BankFieldIndex member. The result
				' belongs to BankEntity even where a property name matches one in
				' BankAccountFields or BankDepositFields.
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.IntFiscalYear), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.IntSort), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrBankId field instance</summary>
		Public Shared ReadOnly Property StrBankId() As EntityField
			Get
				' This field and BankAccountFields.StrBankId come from different index enums.
				' Putting one in place of the other points the query at the other entity's column.
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrBankId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrBankNameEn field instance</summary>
		Public Shared ReadOnly Property StrBankNameEn() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrBankNameEn), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrBankNameAr field instance</summary>
		Public Shared ReadOnly Property StrBankNameAr() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrBankNameAr), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
