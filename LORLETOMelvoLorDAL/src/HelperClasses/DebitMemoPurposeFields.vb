Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity <see cref="DebitMemoPurposeEntity"/></summary>
Public Class DebitMemoPurposeFields
	''' <summary>Creates a new DebitMemoPurposeFields instance.</summary>
	Public Sub New()

	End Sub


	''' <summary>Retrieves the field object to reference the field CntId</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Every getter in this class passes the DebitMemoPurposeFieldIndex member that carries
			' the property's own name. A mismatched member still compiles and silently points
			' filters and sorts at another column, so keep each property and its index member
			' paired when adding or renaming fields.
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.CntId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field IntFiscalYear</summary>
	Public Shared ReadOnly Property IntFiscalYear() As EntityField
		Get
			' CType is a checked narrowing cast. If the factory hands back an object that is not
			' an EntityField, reading this property throws InvalidCastException instead of
			' returning Nothing. The same holds for every getter here.
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.IntFiscalYear), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDebitMemoPurposeId</summary>
	Public Shared ReadOnly Property StrDebitMemoPurposeId() As EntityField
		Get
			' The class holds no field object of its own. Each read calls the factory again and
			' returns its result directly.
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrDebitMemoPurposeId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDebitMemoFor</summary>
	Public Shared ReadOnly Property StrDebitMemoFor() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrDebitMemoFor), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDescriptionEn</summary>
	Public Shared ReadOnly Property StrDescriptionEn() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrDescriptionEn), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrDescriptionAr</summary>
	Public Shared ReadOnly Property StrDescriptionAr() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrDescriptionAr), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrAccountId</summary>
	Public Shared ReadOnly Property StrAccountId() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrAccountId), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field SintRecVer</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.SintRecVer), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field DtmDateEntered</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.DtmDateEntered), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrUserName</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrUserName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrTerminalName</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrTerminalName), EntityField)
		End Get
	End Property

	''' <summary>Retrieves the field object to reference the field StrVer</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			Return CType(EntityFieldFactory.Create(DebitMemoPurposeFieldIndex.StrVer), EntityField)
		End Get
	End Property


End Class
End Namespace
