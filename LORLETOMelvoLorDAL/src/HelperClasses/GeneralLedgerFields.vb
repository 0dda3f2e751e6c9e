Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity GeneralLedgerEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class GeneralLedgerFields
        ''' <summary>Creates a new GeneralLedgerFields.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each property forwards one GeneralLedgerFieldIndex member to
				' EntityFieldFactory.Create and stores nothing, so each read calls the factory
				' again. Only the enum member decides the column, and a mismatched member compiles
				' without complaint.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.CntId)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				' EmployeeSalaryFields and FiscalYearCloseFields also expose StrGeneralLedgerId,
				' built from their own enums. Qualify with this class when the ledger table's
				' column is meant.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DtmDate)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DtmPostDate field instance</summary>
		Public Shared ReadOnly Property DtmPostDate() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DtmPostDate)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrTransactionId field instance</summary>
		Public Shared ReadOnly Property StrTransactionId() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrTransactionId)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrTransactionType field instance</summary>
		Public Shared ReadOnly Property StrTransactionType() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrTransactionType)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrCurrencyId)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DecExchangeRate)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrAccountId field instance</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrAccountId)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DecDebitRate field instance</summary>
		Public Shared ReadOnly Property DecDebitRate() As EntityField
			Get
				' DecDebitRate, DecCreditRate, DecDebit and DecCredit are four separate columns.
				' This class derives none of them from another or from DecExchangeRate.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DecDebitRate)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DecCreditRate field instance</summary>
		Public Shared ReadOnly Property DecCreditRate() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DecCreditRate)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DecDebit field instance</summary>
		Public Shared ReadOnly Property DecDebit() As EntityField
			Get
				' Nothing here makes debit and credit mutually exclusive or requires entries to
				' balance. Such checks belong to the code that builds or saves entries.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DecDebit)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DecCredit field instance</summary>
		Public Shared ReadOnly Property DecCredit() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DecCredit)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrReference field instance</summary>
		Public Shared ReadOnly Property StrReference() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrReference)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrDescriptionEn field instance</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				' Descriptions come in separate En and Ar fields, so a text search must name
				' whichever one it means, or both.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrDescriptionEn)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrDescriptionAr field instance</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrDescriptionAr)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.BlnUnposted field instance</summary>
		Public Shared ReadOnly Property BlnUnposted() As EntityField
			Get
				' This name reverses the sense of BlnPosted in EmployeeSalaryFields and
				' FiscalYearCloseFields. Check the flag's meaning before copying a posted filter
				' from those classes.
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.BlnUnposted)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.SintRecVer)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.DtmDateEntered)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrUserName)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrTerminalName)
			End Get
		End Property
        ''' <summary>Creates a new GeneralLedgerFields.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(GeneralLedgerFieldIndex.StrVer)
			End Get
		End Property

    End Class
End Namespace
