Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: Register. </summary>
	Public Class RegisterRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RegisterEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Returns an empty list, not Nothing, so callers can loop over it without a check. No
			' relations are listed for Register.
			Dim toReturn As New List(Of IEntityRelation)()
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing and ignores subTypeEntityName.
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
