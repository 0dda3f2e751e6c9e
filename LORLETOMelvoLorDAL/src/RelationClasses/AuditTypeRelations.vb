Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: AuditType. </summary>
	Public Class AuditTypeRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the AuditTypeEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' AuditType has no relations, so this always returns an empty list.
			Dim toReturn As New List(Of IEntityRelation)

			Return toReturn
		End Function

#Region "Class Property Declarations"

#End Region

		''' <summary>Returns an IEntityRelation object which represents the relation with the sub type entity with the name passed in over a PK-FK relation. If not found, it will return Nothing.</summary>
		''' <param name="subTypeEntityName">The sub type entity name for which the relation object has to be created.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' There is no inheritance hierarchy, so any name, including Nothing, yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation object which represents the relation with the super type entity it has, over a PK-FK relation. If not found, it will return Nothing.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, because AuditType has no supertype.
			Return Nothing
		End Function

	End Class
End Namespace
