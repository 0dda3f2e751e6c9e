Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: EmployeeSalary. </summary>
	Public Class EmployeeSalaryRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the EmployeeSalaryEntity as a List of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Holds only the link to the salary detail. A new list and a new relation object are
			' built on each call.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId)
			return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between EmployeeSalaryEntity and EmployeeSalaryDetailEntity over the 1:1 relation they have, using the relation between the fields:
		''' EmployeeSalary.StrEmployeeSalaryId - EmployeeSalaryDetail.StrEmployeeSalaryId
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId() As IEntityRelation
			get
				' True because EmployeeSalary, the start entity, is the primary-key side of this
				' one-to-one link. For the same reason its inheritance info below gets the True
				' flag.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "EmployeeSalaryDetail", True)
				' Same column pair as the detail side's many-to-one relation to EmployeeSalary,
				' with StrEmployeeSalaryId as the key on the salary side.
				toReturn.AddEntityFieldPair(EmployeeSalaryFields.StrEmployeeSalaryId, EmployeeSalaryDetailFields.StrEmployeeSalaryId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)
				Return toReturn
			End Get
		End Property


#End Region
	
		''' <summary>Gets a SDRelationCollection with the subtype relations for this hierarchy.</summary>
		''' <param name="subTypeEntityName">Name of subtype of this hierarchy for which to get the relation.</param>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' There is no hierarchy, so this is always Nothing whatever name is passed.
			Return Nothing
		End Function

		''' <summary>Gets a SDRelationCollection with the supertype relations for this hierarchy.</summary>
		''' <returns>the requested IEntityRelation object</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
		
End Namespace
