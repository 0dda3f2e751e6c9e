Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BankDepositEntity
	''' </summary>
	Public Class BankDepositFields
	
		''' <summary>Creates a new BankDepositEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every read calls the factory again and nothing is kept here. DirectCast fails
				' with InvalidCastException on a result that is not an EntityField.
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.CntId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrBankDepositId field instance</summary>
		Public Shared ReadOnly Property StrBankDepositId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrBankDepositId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				' The field is picked by BankDepositFieldIndex alone. Renaming the property
				' changes nothing in the query, but changing the enum member changes the column.
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DecAmountRate field instance</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DecAmount field instance</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DecAmount), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrBankAccountId field instance</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				' This comes from BankDepositFieldIndex, so it is the deposit's own column. It is
				' not the field that BankAccountFields.StrBankAccountId returns, even though the
				' names match.
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.IntMaxLineNoDetail field instance</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.BlnReconciled field instance</summary>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DecAmountReconciled field instance</summary>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new BankDepositEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(BankDepositFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
