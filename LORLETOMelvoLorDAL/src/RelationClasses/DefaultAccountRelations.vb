Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: DefaultAccount. </summary>
	Public Class DefaultAccountRelations
		''' <summary>Returns all relations of the entity DefaultAccount as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The only relation is to Account, so a prefetch from a default account reaches its
			' ledger account and nothing else.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountEntityUsingStrAccountId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'DefaultAccount' and 'Account', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' The default account row holds StrAccountId as a foreign key, so the relation is
				' ManyToOne with False as the third argument.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' Account's primary key comes first, then the foreign key on DefaultAccount.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, DefaultAccountFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				' True marks DefaultAccount as the owning entity, even though it is the
				' foreign-key side.
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DefaultAccountEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined, so this always returns Nothing.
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
