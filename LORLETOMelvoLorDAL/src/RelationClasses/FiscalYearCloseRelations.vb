Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: FiscalYearClose. </summary>
	Public Class FiscalYearCloseRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the FiscalYearCloseEntity as a List of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' No relations exist for this entity, so the result is always an empty list, never
			' Nothing, and it is built fresh on every call. Callers may loop over it without
			' checking for Nothing.
			Dim toReturn As New List(Of IEntityRelation)()
			return toReturn
		End Function

#Region "Class Property Declarations"

#End Region
	
		''' <summary>Gets a SDRelationCollection with the subtype relations for this hierarchy.</summary>
		''' <param name="subTypeEntityName">Name of subtype of this hierarchy for which to get the relation.</param>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing, because this entity has no hierarchy; the name passed in is not
			' used.
			Return Nothing
		End Function

		''' <summary>Gets a SDRelationCollection with the supertype relations for this hierarchy.</summary>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
		
End Namespace
