' Provides the ORM relations for EmployeeDeductionType in both directions. One is a OneToMany
' relation out to the EmployeeDeduction rows that use a type; the other is a ManyToOne relation to
' the Account a type refers to. Each getter builds a new EntityRelation, pairs the key and
' referring fields, and sets inheritance info from InheritanceInfoProviderSingleton.
' GetAllRelations lists both relations.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeDeductionType. 
	' </summary>
	Public Class EmployeeDeductionTypeRelations
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' OneToMany with True: here EmployeeDeductionType is the key side, the reverse of
				' the matching relation in EmployeeDeductionRelations.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeDeduction", True))
				' A type whose StrEmployeeDeductionTypeId is "T1" matches every EmployeeDeduction
				' row carrying "T1", so one type can yield many rows.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionTypeFields.StrEmployeeDeductionTypeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionFields.StrEmployeeDeductionTypeId)
				' True now goes to the key side, because that is where this class's own entity
				' sits.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionTypeEntity", True)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", False)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Here EmployeeDeductionType holds StrAccountId, so the relation is ManyToOne with
				' False, and the foreign-key side receives True below.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.AccountFields.StrAccountId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionTypeFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionTypeEntity", True)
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
