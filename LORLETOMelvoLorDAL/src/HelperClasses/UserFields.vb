Option Strict Off
Option Explicit On

Namespace HelperClasses
	''' <summary>Field Creation Class for entity User</summary>
	Public Class UserFields
		''' <summary>Creates a new UserFields class</summary>
		Public Sub New()
		End Sub

		''' <summary>Generates and returns new EntityField object which maps on field CntId in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The index argument alone picks the column. Each property here must pass the
				' UserFieldIndex member with its own name, or it will quietly point at a different
				' column.
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.CntId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrLoginUsername in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrLoginUsername() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The properties are Shared, so callers write UserFields.StrLoginUsername
				' directly. The public constructor holds no state, and no instance is needed.
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrLoginUsername)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrFullName in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrFullName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrFullName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrLoginPassword in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrLoginPassword() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This field brings the column value into results exactly as it is stored. Leave
				' it out of projections that only list or display users.
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrLoginPassword)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnLoginActive in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnLoginActive() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.BlnLoginActive)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field SintRecVer in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' Every read runs the factory again. Keep the returned field in a variable if an
				' alias or other setting made on it must reach the same object later.
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmDateEntered in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrUserName in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrUserName and StrLoginUsername are separate indexes and separate columns. A
				' filter on one never matches on the other, so pick the one the lookup means.
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrTerminalName in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVer in table 'User'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(UserFieldIndex.StrVer)
			End Get
		End Property


	End Class
End Namespace
