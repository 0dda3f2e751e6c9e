Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: CompanyPreference. 
	''' </summary>
	Public Class CompanyPreferenceRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns a collection with all the relations of this entity.
		''' The returned collection is especially usefull in the DataAccessAdapter when a persistence action is specified
		''' on a related entity of the entity CompanyPreference.</summary>
		''' <remarks>These relations are all 1:n relations, because this entity is on the n-side or is a subtype of the relation</remarks>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' CompanyPreference has no relations here, so the list is always empty but never
			' Nothing. Callers can iterate it without a null check.
			Dim toReturn As New List(Of IEntityRelation)()

			return toReturn
		End Function
#Region "Class Property Declarations"
		
		''' <summary>Gets the InheritanceRelation object to the SubType which exists in the inheritance structure of this Entity which will return true when the fields have values for that type. </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing, whatever name is passed.
			Return Nothing
		End Function

		''' <summary>Gets the inheritance relation object which will link this Entity to it's supertype which is part of the inheritance structure of this Entity, if present. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, so no supertype relation is defined for CompanyPreference.
			Return Nothing
		End Function

#End Region

    End Class
End Namespace
