' Defines the single ORM relation of EmployeeDepartment: a OneToMany link to the Employee rows
' that refer to a department. GetAllRelations wraps it in a new list, and the subtype and
' supertype lookups return Nothing.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeDepartment. 
	' </summary>
	Public Class EmployeeDepartmentRelations
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeDepartmentId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeDepartmentId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' True goes with OneToMany because EmployeeDepartment holds the key and Employee
				' holds the foreign key.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employee", True))
				' A department whose StrEmployeeDepartmentId is "D1" matches every Employee row
				' with StrEmployeeDepartmentId "D1"; a department no employee refers to matches
				' none.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDepartmentFields.StrEmployeeDepartmentId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeDepartmentId)
				' True marks EmployeeDepartmentEntity, the entity this class serves.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDepartmentEntity", True)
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
