' Describes, as ORM relation objects, how an EmployeeBenefitsCalculation row joins to the
' BenefitType, Currency and Employee rows it refers to. Each read-only property builds a new
' ManyToOne EntityRelation. It pairs the target entity's key field with the field of the same name
' on EmployeeBenefitsCalculation, and takes inheritance info for both ends from the shared
' InheritanceInfoProviderSingleton. GetAllRelations collects the three properties into one list,
' so a new relation property is returned there only if it is also added to that method.
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	' <summary>
	' Implements the relations factory for the entity: EmployeeBenefitsCalculation. 
	' </summary>
	Public Class EmployeeBenefitsCalculationRelations
		''' <summary>
		''' Builds a new list on each call in a fixed order: BenefitType, then Currency, then
		''' Employee. Every getter constructs its own EntityRelation, so changing a returned
		''' relation does not change what the next call returns.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.BenefitTypeEntityUsingIntBenefitTypeId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		Public Overridable ReadOnly Property BenefitTypeEntityUsingIntBenefitTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False goes with ManyToOne, where EmployeeBenefitsCalculation holds the foreign
				' key; the OneToMany relations in the sibling classes pass True instead.
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BenefitType", False))
				' The key side comes first and the referring side second: a BenefitType whose
				' IntBenefitTypeId is 7 matches every EmployeeBenefitsCalculation row whose
				' IntBenefitTypeId is 7.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.BenefitTypeFields.IntBenefitTypeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeBenefitsCalculationFields.IntBenefitTypeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BenefitTypeEntity", False)
				' The entity this class serves gets True and the other end gets False, the same
				' split used by the Currency and Employee relations below.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeBenefitsCalculationFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", True)
				Return relation
			End Get
		End Property
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				dim relation as IEntityRelation = (new EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False))
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.EmployeeFields.StrEmployeeId, LORLETO.MelvoLor.DAL.HelperClasses.EmployeeBenefitsCalculationFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name, including Nothing, and GetSuperTypeRelation does the same,
		''' so no inheritance link is reported for this entity.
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
