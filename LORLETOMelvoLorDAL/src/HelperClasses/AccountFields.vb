Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field creation class for the Account entity.</summary>
	Public Class AccountFields

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new field instance for CntId</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each access calls the factory again and this class caches nothing. Keep the
				' result in a local when one field is used several times in a query. The
				' AccountFieldIndex member, not the property name, selects the field, so every
				' property must stay paired with its own index member. DirectCast throws
				' InvalidCastException if the factory returns anything other than an EntityField.
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAccountId</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrDescriptionEn</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrDescriptionEn), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrDescriptionAr</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrDescriptionAr), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntIndent</summary>
		Public Shared ReadOnly Property IntIndent() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.IntIndent), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrParentAccountId</summary>
		Public Shared ReadOnly Property StrParentAccountId() As EntityField
			Get
				' StrParentAccountId and StrAlternativeParentAccountId come from different index
				' members. A filter on one never matches rows through the other.
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrParentAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAlternativeParentAccountId</summary>
		Public Shared ReadOnly Property StrAlternativeParentAccountId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrAlternativeParentAccountId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecTotalDebit</summary>
		Public Shared ReadOnly Property DecTotalDebit() As EntityField
			Get
				' DecTotalDebit and DecTotalCredit are separate fields. Nothing in this class
				' derives one from the other or from any other field.
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.DecTotalDebit), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecTotalCredit</summary>
		Public Shared ReadOnly Property DecTotalCredit() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.DecTotalCredit), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnMain</summary>
		Public Shared ReadOnly Property BlnMain() As EntityField
			Get
				' BlnMain, BlnActive and BlnSystemAccount are independent fields, and a filter on
				' one says nothing about the others.
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.BlnMain), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnActive</summary>
		Public Shared ReadOnly Property BlnActive() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.BlnActive), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntAccountType</summary>
		Public Shared ReadOnly Property IntAccountType() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.IntAccountType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntFinalAccount</summary>
		Public Shared ReadOnly Property IntFinalAccount() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.IntFinalAccount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnSystemAccount</summary>
		Public Shared ReadOnly Property BlnSystemAccount() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.BlnSystemAccount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrSystemAccountType</summary>
		Public Shared ReadOnly Property StrSystemAccountType() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrSystemAccountType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntSort</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for SintRecVer</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer also exist
				' under the same names in AccountChequeFields, AssetFields and
				' AssetDepreciationFields. Each class uses its own index enum, so taking the
				' property from the wrong class refers to another entity's field.
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateEntered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrUserName</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrTerminalName</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrVer</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AccountFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
