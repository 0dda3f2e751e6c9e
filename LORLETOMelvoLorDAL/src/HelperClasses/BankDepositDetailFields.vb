' Gives shared read-only access to the bank deposit detail entity's columns. Each getter passes
' one BankDepositDetailFieldIndex member to EntityFieldFactory.Create and returns the result
' without caching it. Unlike the other field classes in this folder, it has no SintRecVer,
' DtmDateEntered, StrUserName, StrTerminalName or StrVer getters.
Imports System
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BankDepositDetailEntity
	''' </summary>
	Public Class BankDepositDetailFields
		''' <summary>
		''' Because this property is named Guid, an unqualified Guid inside this class resolves to
		''' the property rather than to System.Guid. Write System.Guid if the type is needed here.
		''' </summary>
		Public Shared ReadOnly Property Guid As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.Guid)
			End Get
		End Property

		Public Shared ReadOnly Property StrBankDepositId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrBankDepositId)
			End Get
		End Property

		''' <summary>
		''' CategoryFields also has an IntSort property. The two come from different index enums and
		''' refer to different entities' columns.
		''' </summary>
		Public Shared ReadOnly Property IntSort As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.IntSort)
			End Get
		End Property

		Public Shared ReadOnly Property StrEntityType As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrEntityType)
			End Get
		End Property

		Public Shared ReadOnly Property StrTransactionId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrTransactionId)
			End Get
		End Property

		Public Shared ReadOnly Property IntPaymentTypeId As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.IntPaymentTypeId)
			End Get
		End Property

		Public Shared ReadOnly Property StrChequeNo As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrChequeNo)
			End Get
		End Property

		''' <summary>
		''' DecAmount has the same name as a property on BankDepositCashFields, but this one maps
		''' through BankDepositDetailFieldIndex.
		''' </summary>
		Public Shared ReadOnly Property DecAmount As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.DecAmount)
			End Get
		End Property

		''' <summary>
		''' StrDetailEn and StrDetailAr are two distinct columns with their own indexes. Choosing
		''' between them is left to the caller.
		''' </summary>
		Public Shared ReadOnly Property StrDetailEn As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrDetailEn)
			End Get
		End Property

		Public Shared ReadOnly Property StrDetailAr As EntityField
			Get
				Return EntityFieldFactory.Create(BankDepositDetailFieldIndex.StrDetailAr)
			End Get
		End Property

	End Class

End Namespace
