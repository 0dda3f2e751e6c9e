' Defines the single ORM relation of EmployeeNationality: a OneToMany link to the Employee rows
' that refer to a nationality. GetAllRelations returns it in a new list, and the subtype and
' supertype lookups return Nothing.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeNationality. 
	' </summary>
	Public Class EmployeeNationalityRelations
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeNationalityId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeNationalityId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True goes with OneToMany because EmployeeNationality holds the key and Employee
				' holds StrEmployeeNationalityId.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employee", True))
				' A nationality whose StrEmployeeNationalityId is "N5" matches every Employee
				' carrying "N5"; an unused nationality matches no rows.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeNationalityFields.StrEmployeeNationalityId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeNationalityId)
				' True marks EmployeeNationalityEntity, the entity this class serves.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeNationalityEntity", True)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
