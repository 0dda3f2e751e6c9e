Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity AuditMasterEntity
	''' </summary>
	Public Class AuditMasterFields
	
		''' <summary>Creates a new AuditMasterEntity.TrxId field instance</summary>
		Public Shared ReadOnly Property TrxId() As EntityField
			Get
				' AuditDetailFields also exposes a TrxId, built from AuditDetailFieldIndex. Which
				' class a caller uses decides whose TrxId column the filter or sort refers to.
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.TrxId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.ScreenNameE field instance</summary>
		Public Shared ReadOnly Property ScreenNameE() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.ScreenNameE), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.ScreenNameA field instance</summary>
		Public Shared ReadOnly Property ScreenNameA() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.ScreenNameA), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.ScreenId field instance</summary>
		Public Shared ReadOnly Property ScreenId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.ScreenId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.TrxType field instance</summary>
		Public Shared ReadOnly Property TrxType() As EntityField
			Get
				' TrxType exists in both this class and AuditDetailFields, each from its own index
				' enum. Mixing them up compiles but targets the other entity's column.
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.TrxType), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.TrxDate field instance</summary>
		Public Shared ReadOnly Property TrxDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.TrxDate), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.UserId field instance</summary>
		Public Shared ReadOnly Property UserId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.UserId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.MachineId field instance</summary>
		Public Shared ReadOnly Property MachineId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.MachineId), EntityField)
			End Get
		End Property
		''' <summary>Creates a new AuditMasterEntity.SourceTrxId field instance</summary>
		Public Shared ReadOnly Property SourceTrxId() As EntityField
			Get
				' Like every property here, this calls the factory on each read and caches
				' nothing. DirectCast passes Nothing through and throws on any non-EntityField
				' result.
				Return DirectCast(EntityFieldFactory.Create(AuditMasterFieldIndex.SourceTrxId), EntityField)
			End Get
		End Property

	End Class

End Namespace
