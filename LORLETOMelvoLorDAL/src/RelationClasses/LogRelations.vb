Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Log. </summary>
	Public Class LogRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' Log has no relations, so each call returns a new empty list rather than Nothing.
				Dim toReturn As New List(Of IEntityRelation)()
				Return toReturn
		End Function


		''' <summary>Creates the 1:1 relation which is defined on a subtype. These are separated from the regular 1:1 relations as
		''' they point to the child instead of to the parent.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
				' Returns Nothing for any name passed; no subtype relation is defined for Log.
				Return Nothing
		End Function

		''' <summary>
		''' Always Nothing; no supertype relation is defined for Log.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
				Return Nothing
		End Function

	End Class
End Namespace
