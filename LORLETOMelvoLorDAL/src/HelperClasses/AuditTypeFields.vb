Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity AuditTypeEntity
	''' </summary>
	Public Class AuditTypeFields
	
		''' <summary>Creates a new AuditTypeEntity.Id field instance</summary>
		Public Shared ReadOnly Property Id() As EntityField
			Get
				' Every read calls the factory with an AuditTypeFieldIndex member, and the cast to
				' EntityField throws if the factory hands back another type.
				Return DirectCast(EntityFieldFactory.Create(AuditTypeFieldIndex.Id), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditTypeEntity.Edescription field instance</summary>
		Public Shared ReadOnly Property Edescription() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditTypeFieldIndex.Edescription), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditTypeEntity.Adescription field instance</summary>
		Public Shared ReadOnly Property Adescription() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditTypeFieldIndex.Adescription), EntityField)
			End Get
		End Property

	End Class

End Namespace
