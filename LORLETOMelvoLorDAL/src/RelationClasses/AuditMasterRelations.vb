Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: AuditMaster. </summary>
	Public Class AuditMasterRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the AuditMasterEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)
			' This mirrors AuditDetailRelations.AuditMasterEntityUsingTrxId. Both relations join
			' on TrxId, so a change to one must be made to the other to keep navigation consistent
			' in both directions.
			toReturn.Add(Me.AuditDetailEntityUsingTrxId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between AuditMasterEntity and AuditDetailEntity over the 1:n relation they have, using the relation between the fields: AuditMaster.TrxId - AuditDetail.TrxId</summary>
		Public Overridable ReadOnly Property AuditDetailEntityUsingTrxId() As IEntityRelation
			Get
				' True because AuditMaster is the primary-key side, so one master row can have
				' many detail rows sharing its TrxId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AuditDetail", True)
				' The same field order is used in the m:1 mirror: primary-key field first,
				' foreign-key field second.
				relation.AddEntityFieldPair(AuditMasterFields.TrxId, AuditDetailFields.TrxId)
				' True marks AuditMaster as the entity this class describes.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AuditMasterEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AuditDetailEntity", False)
				Return relation
			End Get
		End Property

#End Region

		''' <summary>Returns an IEntityRelation object which represents the relation with the sub type entity with the name passed in over a PK-FK relation. If not found, it will return Nothing.</summary>
		''' <param name="subTypeEntityName">The sub type entity name for which the relation object has to be created.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' AuditMaster has no subtypes, so any name yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation object which represents the relation with the super type entity it has, over a PK-FK relation. If not found, it will return Nothing.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because AuditMaster has no supertype.
			Return Nothing
		End Function

	End Class
End Namespace
