Imports System
Imports System.Collections.Generic


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: EmployeeAddition. </summary>
	Public Class EmployeeAdditionRelations
		''' <summary>Returns all relations of the entity EmployeeAddition as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity, as IEntityRelation objects.</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new list on each call. All three relations are many-to-one: an addition has
			' one employee, one currency and one addition type.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.EmployeeEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId)

			return toReturn
		End Function

		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'EmployeeAddition' and 'Currency', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				' EmployeeAddition holds StrCurrencyId as a foreign key, hence False. "Currency"
				' is the mapped field name and must match the member filled by prefetch paths.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' Currency's primary key comes first, then the foreign key on EmployeeAddition.
				relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeAdditionFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				' True marks EmployeeAddition as the owning entity, even though it is the
				' foreign-key side.
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'EmployeeAddition' and 'Employee', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property EmployeeEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Employee", False)
				' Unlike the sale relations, this one pairs StrEmployeeId on both sides.
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeAdditionFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns an IEntityRelation object which represents the DirectoryClass relation between the entities: 'EmployeeAddition' and 'EmployeeAdditionType', without additional cascades. Entity A related through this relation as an FK into entity B.</summary>
		''' <returns>an IEntityRelation instance which represents the relation between the related entities, and is usable in the PrefetchPath system.</returns>
		Public Overridable ReadOnly Property EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId() As IEntityRelation
			Get
				' This is the reverse of
				' EmployeeAdditionTypeRelations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId.
				' Both use the same field pair, so a change to that key must be made in both
				' places.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "EmployeeAdditionType", False)
				relation.AddEntityFieldPair(EmployeeAdditionTypeFields.StrEmployeeAdditionTypeId, EmployeeAdditionFields.StrEmployeeAdditionTypeId)
				relation.InheritanceInfoPkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionTypeEntity", False)
				relation.InheritanceInfoFkSideEntity=InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation to the given subtype, if any.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype relation is defined, so any name yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype, if any.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#Region "Included Code"

		#End Region

	End Class
End Namespace
