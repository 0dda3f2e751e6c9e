Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity AuditDetailEntity
	''' </summary>
	Public Class AuditDetailFields
	
		''' <summary>Creates a new AuditDetailEntity.AutoId field instance</summary>
		Public Shared ReadOnly Property AutoId() As EntityField
			Get
				' Every read calls the factory again with an AuditDetailFieldIndex member. The
				' cast to EntityField throws InvalidCastException if the factory returns another
				' type.
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.AutoId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.SerialNo field instance</summary>
		Public Shared ReadOnly Property SerialNo() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.SerialNo), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.TrxId field instance</summary>
		Public Shared ReadOnly Property TrxId() As EntityField
			Get
				' This field comes from AuditDetailFieldIndex, while AuditMasterFields.TrxId comes
				' from AuditMasterFieldIndex. A join between the two entities needs one from each
				' class, not the same one twice.
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.TrxId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.FieldName field instance</summary>
		Public Shared ReadOnly Property FieldName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.FieldName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.OldValue field instance</summary>
		Public Shared ReadOnly Property OldValue() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.OldValue), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.NewValue field instance</summary>
		Public Shared ReadOnly Property NewValue() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.NewValue), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.ReferenceId field instance</summary>
		Public Shared ReadOnly Property ReferenceId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.ReferenceId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.TableName field instance</summary>
		Public Shared ReadOnly Property TableName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.TableName), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.TrxType field instance</summary>
		Public Shared ReadOnly Property TrxType() As EntityField
			Get
				' TrxType has the same name in AuditMasterFields but a different index enum. This
				' one refers only to AuditDetailEntity.
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.TrxType), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditDetailEntity.SourceTable field instance</summary>
		Public Shared ReadOnly Property SourceTable() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditDetailFieldIndex.SourceTable), EntityField)
			End Get
		End Property

	End Class

End Namespace
