' Supplies the ORM relation objects through which an EmployeeDeduction row reaches its Currency,
' Employee and EmployeeDeductionType rows. Every property creates a new ManyToOne EntityRelation
' and joins the target's key field to the field of the same name on EmployeeDeduction. It also
' fetches inheritance info for both ends from InheritanceInfoProviderSingleton. GetAllRelations
' returns the three relations in one list, and the subtype and supertype lookups return Nothing.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeDeduction. 
	' </summary>
	Public Class EmployeeDeductionRelations
		''' <summary>
		''' The returned order is Currency, Employee, EmployeeDeductionType, and a new list and new
		''' relation objects are built on each call.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False))
				' The key-side field must come first: an Employee whose StrEmployeeId is "E1"
				' matches the EmployeeDeduction rows whose StrEmployeeId is "E1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is the ManyToOne view of the same link that EmployeeDeductionTypeRelations
				' exposes as OneToMany, with the same field pair in the same order. Changing the
				' fields in one class but not the other leaves the two directions out of step.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "EmployeeDeductionType", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionTypeFields.StrEmployeeDeductionTypeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeDeductionFields.StrEmployeeDeductionTypeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionTypeEntity", False)
				' EmployeeDeductionEntity sits on the foreign-key side here and gets True, as in
				' the other two relations in this class.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Any subtype name yields Nothing, and so does the supertype lookup below.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
