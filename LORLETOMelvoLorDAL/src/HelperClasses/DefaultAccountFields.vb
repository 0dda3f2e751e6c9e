Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity DefaultAccountEntity</summary>
	
Public Class DefaultAccountFields
	''' <summary>Creates a new DefaultAccountEntity.CntId field instance</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' Every property in this class calls the factory on each read and keeps nothing, so
			' there is no shared state to reset or guard between queries.
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.CntId)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.IntFiscalYear field instance</summary>
	Public Shared ReadOnly Property IntFiscalYear() As EntityField
		Get
			' This class and EmployeeAdditionTypeFields both expose IntFiscalYear. The enum passed
			' here, not the property name, is what ties the field to DefaultAccountEntity.
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.IntFiscalYear)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrMenu field instance</summary>
	Public Shared ReadOnly Property StrMenu() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrMenu)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrDictionaryValue field instance</summary>
	Public Shared ReadOnly Property StrDictionaryValue() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrDictionaryValue)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrDescriptionEn field instance</summary>
	Public Shared ReadOnly Property StrDescriptionEn() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrDescriptionEn)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrDescriptionAr field instance</summary>
	Public Shared ReadOnly Property StrDescriptionAr() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrDescriptionAr)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrAccountId field instance</summary>
	Public Shared ReadOnly Property StrAccountId() As EntityField
		Get
			' StrAccountId also appears on EmployeeAdditionTypeFields. When both entities are in
			' one query, the class qualifier is what keeps the two columns apart.
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrAccountId)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.BlnSystemAccount field instance</summary>
	Public Shared ReadOnly Property BlnSystemAccount() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.BlnSystemAccount)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.BlnHeaderAccount field instance</summary>
	Public Shared ReadOnly Property BlnHeaderAccount() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.BlnHeaderAccount)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.SintRecVer field instance</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.SintRecVer)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.DtmDateEntered field instance</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.DtmDateEntered)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrUserName field instance</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrUserName)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrTerminalName field instance</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrTerminalName)
		End Get
	End Property
	''' <summary>Creates a new DefaultAccountEntity.StrVer field instance</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			' Each property passes the enum member of the same name. If the two ever differ,
			' queries built from this property address the other column without any error.
			Return EntityFieldFactory.Create(DefaultAccountFieldIndex.StrVer)
		End Get
	End Property

End Class
End Namespace
