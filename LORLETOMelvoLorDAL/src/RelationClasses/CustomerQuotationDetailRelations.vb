Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: CustomerQuotationDetail. </summary>
	Public Class CustomerQuotationDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the CustomerQuotationDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Both entries are m:1. A quotation line points to one quotation and to one inventory
			' item.
			Dim toReturn As System.Collections.Generic.List(Of IEntityRelation) = New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.CustomerQuotationEntityUsingStrCustomerQuotationId)
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationDetailEntity and CustomerQuotationEntity over the m:1 relation they have, using the relation between the fields: CustomerQuotation.StrCustomerQuotationId - CustomerQuotationDetail.StrCustomerQuotationId</summary>
		Public Overridable ReadOnly Property CustomerQuotationEntityUsingStrCustomerQuotationId() As IEntityRelation
			Get
				' This is the line side of the link that CustomerQuotationRelations describes from
				' the quotation side. Both use the same field pair in the same order, so a change
				' to that key must be made in both classes.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CustomerQuotation", False)
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationFields.StrCustomerQuotationId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationDetailFields.StrCustomerQuotationId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationDetailEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerQuotationDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: InventoryItem.StrProductId - CustomerQuotationDetail.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "InventoryItem", False)
				' The line's product key is paired with InventoryItem.StrProductId, with the
				' primary-key field first.
				relation.AddEntityFieldPair(Of EntityField)(LORLETO.MelvoLor.DAL.HelperClasses.InventoryItemFields.StrProductId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerQuotationDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationDetailEntity", True)

				Return relation
			End Get
		End Property

#End Region

		''' <summary>Gets the relation to the given sub type entity.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name to get the relation for. </param>
		''' <returns>found relation, or Nothing if not found. </returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' This always returns Nothing for any name, so no sub type relation is offered here.
			Return Nothing

		End Function

		''' <summary>Gets the relation to the super type entity.</summary>
		''' <returns>found relation, or Nothing if not found.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' This always returns Nothing, so callers must handle the lack of a super type
			' relation.
			Return Nothing
		End Function

	End Class
End Namespace
