Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: GeneralLedger. </summary>
	Public Class GeneralLedgerRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the GeneralLedgerEntity as a List of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Holds one entry, the ledger's link to its account. A fresh list and relation are
			' built on every call.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between GeneralLedgerEntity and AccountEntity over the m:1 relation they have, using the relation between the fields:
		''' GeneralLedger.StrAccountId - Account.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			get
				' False because GeneralLedger, the start entity, holds the foreign key, so many
				' ledger rows can point at one account.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", False)
				' Account's key goes first and the ledger's StrAccountId second, matching the PK
				' and FK sides set on the next two lines.
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, GeneralLedgerFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("GeneralLedgerEntity", True)
				Return toReturn
			End Get
		End Property


#End Region
	
		''' <summary>Gets a SDRelationCollection with the subtype relations for this hierarchy.</summary>
		''' <param name="subTypeEntityName">Name of subtype of this hierarchy for which to get the relation.</param>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' There is no hierarchy, so this always returns Nothing whatever name is given.
			Return Nothing
		End Function

		''' <summary>Gets a SDRelationCollection with the supertype relations for this hierarchy.</summary>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
		
End Namespace
