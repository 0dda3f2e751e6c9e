Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: DebitMemoPurpose. </summary>
	Public Class DebitMemoPurposeRelations
		''' <summary>Returns all relations of the entity DebitMemoPurpose as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both customer and vendor debit memos refer to a purpose, so two one-to-many
			' relations share the same key field. They are listed before the account relation.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId)
			toReturn.Add(Me.VendorDebitMemoEntityUsingStrDebitMemoPurposeId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'DebitMemoPurpose' and 'CustomerDebitMemo', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CustomerDebitMemoEntityUsingStrDebitMemoPurposeId() As IEntityRelation
			Get
				' True because DebitMemoPurpose owns the primary key. "CustomerDebitMemo" is the
				' mapped field name and must match the member that prefetch paths fill.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDebitMemo", True)
				' Both memo relations pair the same StrDebitMemoPurposeId key and differ only in
				' the foreign-key entity.
				relation.AddEntityFieldPair(DebitMemoPurposeFields.StrDebitMemoPurposeId, CustomerDebitMemoFields.StrDebitMemoPurposeId)
				' In the one-to-many relations the owning entity is also the primary-key side, so
				' True sits on the PK inheritance info here. The account relation below has it on
				' the FK side instead.
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", True)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'DebitMemoPurpose' and 'VendorDebitMemo', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property VendorDebitMemoEntityUsingStrDebitMemoPurposeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorDebitMemo", True)
				relation.AddEntityFieldPair(DebitMemoPurposeFields.StrDebitMemoPurposeId, VendorDebitMemoFields.StrDebitMemoPurposeId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", True)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorDebitMemoEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'DebitMemoPurpose' and 'Account', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' A purpose points to one ledger account and many purposes may share it, so this
				' is ManyToOne with the purpose on the foreign-key side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, DebitMemoPurposeFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined here, so every name yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype, if any.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#Region "Included Code"

		#End Region

	End Class
End Namespace
