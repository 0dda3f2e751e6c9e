' Defines the single ORM relation of EmployeeJobTitle: a OneToMany link to the Employee rows that
' carry a job title. GetAllRelations returns it in a new list, and the subtype and supertype
' lookups return Nothing.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeJobTitle. 
	' </summary>
	Public Class EmployeeJobTitleRelations
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeJobTitleId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeJobTitleId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' OneToMany with True, since EmployeeJobTitle is the key side and Employee holds
				' the referring field.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employee", True))
				' A job title whose StrEmployeeJobTitleId is "J3" matches every Employee whose
				' StrEmployeeJobTitleId is "J3"; an unused title matches no rows.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeJobTitleFields.StrEmployeeJobTitleId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeJobTitleId)
				' True goes to EmployeeJobTitleEntity as this class's own entity.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeJobTitleEntity", True)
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
