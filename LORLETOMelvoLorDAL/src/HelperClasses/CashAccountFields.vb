' Maps each column of the cash account entity to a shared EntityField getter that calls
' EntityFieldFactory.Create with the matching CashAccountFieldIndex member. No value is stored
' between calls, so every access goes back to the factory. The trailing SintRecVer,
' DtmDateEntered, StrUserName, StrTerminalName and StrVer getters follow the same pattern as the
' bank deposit cash, category and company preference field classes.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity CashAccountEntity
	''' </summary>
	Public Class CashAccountFields
		Public Shared ReadOnly Property CntId As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		''' IntFiscalYear is its own column alongside CntId and StrCashAccountId. This class only
		''' names it and applies no filtering.
		''' </summary>
		Public Shared ReadOnly Property IntFiscalYear As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.IntFiscalYear)
			End Get
		End Property

		''' <summary>
		''' BankDepositCashFields uses the same name for its cash account column. A join between the
		''' two entities still needs each side's own property, because the indexes come from
		''' different enums.
		''' </summary>
		Public Shared ReadOnly Property StrCashAccountId As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrCashAccountId)
			End Get
		End Property

		Public Shared ReadOnly Property StrDescriptionEn As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrDescriptionEn)
			End Get
		End Property

		Public Shared ReadOnly Property StrDescriptionAr As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrDescriptionAr)
			End Get
		End Property

		''' <summary>
		''' Despite the similar name, StrAccountId is a different column from StrCashAccountId; each
		''' getter passes its own index.
		''' </summary>
		Public Shared ReadOnly Property StrAccountId As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrAccountId)
			End Get
		End Property

		''' <summary>
		''' DecOpeningBalance and DtmOpeningBalanceDate are separate fields. Nothing here ties one
		''' value to the other.
		''' </summary>
		Public Shared ReadOnly Property DecOpeningBalance As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.DecOpeningBalance)
			End Get
		End Property

		Public Shared ReadOnly Property DtmOpeningBalanceDate As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.DtmOpeningBalanceDate)
			End Get
		End Property

		Public Shared ReadOnly Property SintRecVer As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.SintRecVer)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.DtmDateEntered)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrUserName)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrTerminalName)
			End Get
		End Property

		Public Shared ReadOnly Property StrVer As EntityField
			Get
				Return EntityFieldFactory.Create(CashAccountFieldIndex.StrVer)
			End Get
		End Property

	End Class

End Namespace
