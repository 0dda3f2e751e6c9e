Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: RequestForProposalDetail. </summary>
	Public Class RequestForProposalDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RequestForProposalDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds new relation objects on each call: product first, then the parent request.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			toReturn.Add(Me.RequestForProposalEntityUsingStrRfpid)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RequestForProposalDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: RequestForProposalDetail.StrProductId - InventoryItem.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' False because InventoryItem holds the primary key and the detail line only
				' carries StrProductId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "InventoryItem", False)
				' Primary-key field first: InventoryItem.StrProductId, then the detail line's
				' StrProductId.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.InventoryItemFields.StrProductId, LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalDetailEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between RequestForProposalDetailEntity and RequestForProposalEntity over the m:1 relation they have, using the relation between the fields: RequestForProposalDetail.StrRfpid - RequestForProposal.StrRfpid</summary>
		Public Overridable ReadOnly Property RequestForProposalEntityUsingStrRfpid() As IEntityRelation
			Get
				' This mirrors
				' RequestForProposalRelations.RequestForProposalDetailEntityUsingStrRfpid from the
				' other end. Both use the same StrRfpid pair, so keep them in step when the key
				' changes.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "RequestForProposal", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalFields.StrRfpid, LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalDetailFields.StrRfpid)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalEntity", False)
				' True marks RequestForProposalDetailEntity, the entity this class describes,
				' which here sits on the foreign-key side.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalDetailEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
