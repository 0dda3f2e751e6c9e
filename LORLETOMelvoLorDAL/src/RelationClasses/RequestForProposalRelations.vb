Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: RequestForProposal. </summary>
	Public Class RequestForProposalRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RequestForProposalEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fresh relation objects on each call, with detail lines before the vendor.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.RequestForProposalDetailEntityUsingStrRfpid)
			toReturn.Add(Me.VendorEntityUsingStrVendorId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RequestForProposalEntity and RequestForProposalDetailEntity over the 1:n relation they have, using the relation between the fields: RequestForProposal.StrRfpid - RequestForProposalDetail.StrRfpid</summary>
		Public Overridable ReadOnly Property RequestForProposalDetailEntityUsingStrRfpid() As IEntityRelation
			Get
				' OneToMany with True because the request owns the StrRfpid key that each detail
				' line copies.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "RequestForProposalDetail", True)
				' This is the same StrRfpid pair that RequestForProposalDetailRelations uses from
				' the detail side, so change both together.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalFields.StrRfpid, LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalDetailFields.StrRfpid)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalDetailEntity", False)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between RequestForProposalEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: RequestForProposal.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				' False because Vendor holds the primary key and the request only carries
				' StrVendorId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalFields.StrVendorId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing whatever name is passed.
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
