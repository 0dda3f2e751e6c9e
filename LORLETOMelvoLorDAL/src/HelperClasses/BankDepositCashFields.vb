' Exposes each column of the bank deposit cash entity as a shared read-only property that returns
' an EntityField from EntityFieldFactory.Create, keyed by the matching BankDepositCashFieldIndex
' member. The class keeps no state and caches nothing, so every read calls the factory again. All
' members are Shared, so callers use them without creating an instance. Each getter depends on its
' enum member existing in BankDepositCashFieldIndex; if that member is renamed or removed, the
' build fails here.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BankDepositCashEntity
	''' </summary>
	Public Class BankDepositCashFields
		''' <summary>
		''' CntId also appears on other field classes in this folder. Each version passes its own
		''' entity's index enum, so this one refers only to the bank deposit cash column and cannot
		''' stand in for another entity's CntId.
		''' </summary>
		Public Shared ReadOnly Property CntId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.CntId)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankDepositCashId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrBankDepositCashId)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDate As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DtmDate)
			End Get
		End Property

		Public Shared ReadOnly Property StrCurrencyId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrCurrencyId)
			End Get
		End Property

		''' <summary>
		''' DecExchangeRate, DecAmountRate and DecAmount are three separate indexes. This class does
		''' no arithmetic on them; each getter only names its column.
		''' </summary>
		Public Shared ReadOnly Property DecExchangeRate As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DecExchangeRate)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountRate As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DecAmountRate)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmount As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DecAmount)
			End Get
		End Property

		''' <summary>
		''' CashAccountFields has a property with the same name, StrCashAccountId, but this one is
		''' built from BankDepositCashFieldIndex. Use the property that belongs to the entity on
		''' each side when filtering or joining.
		''' </summary>
		Public Shared ReadOnly Property StrCashAccountId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrCashAccountId)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankAccountId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrBankAccountId)
			End Get
		End Property

		Public Shared ReadOnly Property StrRemarks As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrRemarks)
			End Get
		End Property

		Public Shared ReadOnly Property IntMaxLineNoDetail As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.IntMaxLineNoDetail)
			End Get
		End Property

		''' <summary>
		''' BlnPosted, BlnReconciled, BlnAllocated and BlnVoid are independent getters. Pairs such
		''' as BlnReconciled and DecAmountReconciled are separate fields, so a condition on one does
		''' not constrain the other.
		''' </summary>
		Public Shared ReadOnly Property BlnPosted As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.BlnPosted)
			End Get
		End Property

		Public Shared ReadOnly Property DtmPostedDate As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DtmPostedDate)
			End Get
		End Property

		Public Shared ReadOnly Property StrGeneralLedgerId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrGeneralLedgerId)
			End Get
		End Property

		Public Shared ReadOnly Property BlnReconciled As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.BlnReconciled)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountReconciled As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DecAmountReconciled)
			End Get
		End Property

		Public Shared ReadOnly Property BlnAllocated As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.BlnAllocated)
			End Get
		End Property

		Public Shared ReadOnly Property DecAmountAllocated As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DecAmountAllocated)
			End Get
		End Property

		Public Shared ReadOnly Property BlnVoid As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.BlnVoid)
			End Get
		End Property

		''' <summary>
		''' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer close this class.
		''' The same trailing set also ends CashAccountFields, CategoryFields and
		''' CompanyPreferenceFields, each time mapped through that entity's own index enum.
		''' </summary>
		Public Shared ReadOnly Property SintRecVer As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.SintRecVer)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.DtmDateEntered)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrUserName)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrTerminalName)
			End Get
		End Property

		Public Shared ReadOnly Property StrVer As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositCashFieldIndex.StrVer)
			End Get
		End Property

	End Class

End Namespace
