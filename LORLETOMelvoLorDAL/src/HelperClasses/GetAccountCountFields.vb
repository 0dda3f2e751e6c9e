Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses


	''' <summary>
	''' Each read calls EntityFieldFactory.Create again; nothing is cached.
	''' </summary>
	Public Class GetAccountCountFields

		''' <summary>Creates a new instance of the EntityField object for the field TotalUses in the Entity Class: GetAccountCount</summary>
		Public Shared ReadOnly Property TotalUses() As EntityField
			Get
				' TotalUses is ordinal 0 here. StrAccountId follows at 1, and __All is 2.
				Return EntityFieldFactory.Create(GetAccountCountFieldIndex.TotalUses)
			End Get
		End Property	
		''' <summary>Creates a new instance of the EntityField object for the field StrAccountId in the Entity Class: GetAccountCount</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(GetAccountCountFieldIndex.StrAccountId)
			End Get
		End Property	
	End Class

End Namespace
