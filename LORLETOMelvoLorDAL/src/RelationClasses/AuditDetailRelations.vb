Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: AuditDetail. </summary>
	Public Class AuditDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the AuditDetailEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)
			' This is the only relation, so from AuditDetail only its master row is reachable,
			' through TrxId.
			toReturn.Add(Me.AuditMasterEntityUsingTrxId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between AuditDetailEntity and AuditMasterEntity over the m:1 relation they have, using the relation between the fields: AuditDetail.TrxId - AuditMaster.TrxId</summary>
		Public Overridable ReadOnly Property AuditMasterEntityUsingTrxId() As IEntityRelation
			Get
				' False because AuditDetail is the foreign-key side of this m:1 relation and
				' AuditMaster holds the primary key.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "AuditMaster", False)
				' AuditMaster.TrxId comes first as the primary-key field. This is the same pair as
				' in AuditMasterRelations; only the starting entity differs.
				relation.AddEntityFieldPair(AuditMasterFields.TrxId, AuditDetailFields.TrxId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AuditMasterEntity", False)
				' True marks AuditDetail as the entity this class describes.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AuditDetailEntity", True)
				Return relation
			End Get
		End Property

#End Region

		''' <summary>Returns an IEntityRelation object which represents the relation with the sub type entity with the name passed in over a PK-FK relation. If not found, it will return Nothing.</summary>
		''' <param name="subTypeEntityName">The sub type entity name for which the relation object has to be created.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' AuditDetail has no subtypes, so any name yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation object which represents the relation with the super type entity it has, over a PK-FK relation. If not found, it will return Nothing.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because AuditDetail has no supertype.
			Return Nothing
		End Function

	End Class
End Namespace
