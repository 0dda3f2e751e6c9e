Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: FinalAccount. </summary>
	Public Class FinalAccountRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the FinalAccountEntity as a List of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Holds a single entry and is built anew on each call, so changes to the returned list
			' are not carried over to later calls.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AccountEntityUsingIntFinalAccount)
			return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between FinalAccountEntity and AccountEntity over the 1:1 relation they have, using the relation between the fields:
		''' FinalAccount.IntFinalAccountId - Account.IntFinalAccount
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingIntFinalAccount() As IEntityRelation
			get
				' True because FinalAccount is the primary-key side and Account holds the foreign
				' key. Most other relations here work the other way round, with the start entity
				' holding the foreign key.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Account", True)
				' The key IntFinalAccountId pairs with Account.IntFinalAccount, whose name lacks
				' the Id suffix, so the two fields cannot be matched up by name.
				toReturn.AddEntityFieldPair(FinalAccountFields.IntFinalAccountId, AccountFields.IntFinalAccount)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FinalAccountEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				Return toReturn
			End Get
		End Property


#End Region
	
		''' <summary>Gets a SDRelationCollection with the subtype relations for this hierarchy.</summary>
		''' <param name="subTypeEntityName">Name of subtype of this hierarchy for which to get the relation.</param>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' There is no inheritance hierarchy, so this is always Nothing.
			Return Nothing
		End Function

		''' <summary>Gets a SDRelationCollection with the supertype relations for this hierarchy.</summary>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
		
End Namespace
