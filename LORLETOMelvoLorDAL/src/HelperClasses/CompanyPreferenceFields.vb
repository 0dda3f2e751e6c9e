' Lists the company preference entity's columns as shared read-only EntityField properties. Every
' getter forwards one CompanyPreferenceFieldIndex member to EntityFieldFactory.Create. Nothing is
' cached, so each read goes back to the factory. The getters only name columns; this class neither
' combines nor validates the values stored in them.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity CompanyPreferenceEntity
	''' </summary>
	Public Class CompanyPreferenceFields
		''' <summary>
		''' CntId shares its name with the CntId getters on the other field classes, but it passes
		''' CompanyPreferenceFieldIndex.CntId, so it refers only to this entity's column.
		''' </summary>
		Public Shared ReadOnly Property CntId As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.CntId)
			End Get
		End Property

		Public Shared ReadOnly Property StrCompanyNameEn As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrCompanyNameEn)
			End Get
		End Property

		Public Shared ReadOnly Property StrCompanyNameAr As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrCompanyNameAr)
			End Get
		End Property

		Public Shared ReadOnly Property StrAddress As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAddress)
			End Get
		End Property

		''' <summary>
		''' The six segment-format getters run from One to Six, each with its own index. Adding a
		''' seventh segment means adding a new enum member and a new getter written the same way.
		''' </summary>
		Public Shared ReadOnly Property StrAccountSegmentOneFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentOneFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountSegmentTwoFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentTwoFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountSegmentThreeFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentThreeFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountSegmentFourFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentFourFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountSegmentFiveFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentFiveFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrAccountSegmentSixFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrAccountSegmentSixFormat)
			End Get
		End Property

		''' <summary>
		''' StrTransactionPrefix, StrTransactionNumberFormat and StrTransactionSuffix are three
		''' separate fields. This class does not assemble them into a transaction number.
		''' </summary>
		Public Shared ReadOnly Property StrTransactionPrefix As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrTransactionPrefix)
			End Get
		End Property

		Public Shared ReadOnly Property StrTransactionNumberFormat As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrTransactionNumberFormat)
			End Get
		End Property

		Public Shared ReadOnly Property StrTransactionSuffix As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrTransactionSuffix)
			End Get
		End Property

		''' <summary>
		''' StrDefaultCurrencyId belongs to this entity's index enum. It is distinct from
		''' BankDepositCashFields.StrCurrencyId, which maps through BankDepositCashFieldIndex.
		''' </summary>
		Public Shared ReadOnly Property StrDefaultCurrencyId As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrDefaultCurrencyId)
			End Get
		End Property

		''' <summary>
		''' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer repeat across
		''' several field classes. Changing one entity's column set means editing that entity's own
		''' index enum and class, not the others.
		''' </summary>
		Public Shared ReadOnly Property SintRecVer As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.SintRecVer)
			End Get
		End Property

		Public Shared ReadOnly Property DtmDateEntered As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.DtmDateEntered)
			End Get
		End Property

		Public Shared ReadOnly Property StrUserName As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrUserName)
			End Get
		End Property

		Public Shared ReadOnly Property StrTerminalName As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrTerminalName)
			End Get
		End Property

		Public Shared ReadOnly Property StrVer As EntityField
			Get
				Return EntityFieldFactory.Create(CompanyPreferenceFieldIndex.StrVer)
			End Get
		End Property

	End Class

End Namespace
