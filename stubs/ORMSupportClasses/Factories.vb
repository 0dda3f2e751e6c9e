' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the base classes of the generated entity factories and of the generated element creator.
Imports System.Collections.Generic

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Base of the entity factories: creates entities, their fields and their collections.</summary>
	<Serializable()>
	Public MustInherit Class EntityFactoryCore
		Implements IEntityFactory

		''' <summary>Name of the entity this factory creates.</summary>
		Public MustOverride ReadOnly Property ForEntityName As String Implements IEntityFactoryCore.ForEntityName

		''' <summary>Creates a new, empty entity. The factory of each entity type overrides this; the base
		''' knows no entity class to create.</summary>
		Public Overridable Function Create() As IEntity Implements IEntityFactory.Create
			Throw New NotSupportedException("The factory for '" & ForEntityName & "' does not create entities itself.")
		End Function

		''' <summary>Creates an entity holding the fields given.</summary>
		Public Overridable Function Create(fields As IEntityFields) As IEntity Implements IEntityFactory.Create
			Dim toReturn As IEntity = Me.Create()
			toReturn.Fields = fields
			Return toReturn
		End Function

		Public MustOverride Function CreateFields() As IEntityFields Implements IEntityFactory.CreateFields
		Public MustOverride Function CreateEntityCollection() As IEntityCollection Implements IEntityFactory.CreateEntityCollection
		Public MustOverride Function CreateEntityFromEntityTypeValue(entityTypeValue As Integer) As IEntity Implements IEntityFactory.CreateEntityFromEntityTypeValue
		Public MustOverride Function CreateHierarchyRelations(objectAlias As String) As IRelationCollection Implements IEntityFactory.CreateHierarchyRelations
		Public MustOverride Function GetEntityFactory(fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory Implements IEntityFactory.GetEntityFactory
	End Class

	''' <summary>Base of the generated element creator (factories per entity type, dynamic relations).</summary>
	Public MustInherit Class ElementCreatorBase

		Protected MustOverride Function GetFactoryImpl(entityTypeValue As Integer) As IEntityFactoryCore
		Protected MustOverride Function GetFactoryImpl(typeOfEntity As Type) As IEntityFactoryCore

		Public MustOverride Function CreateDynamicRelation(leftOperand As DerivedTableDefinition) As IDynamicRelation
		Public MustOverride Function CreateDynamicRelation(leftOperand As DerivedTableDefinition, joinType As JoinHint, rightOperand As DerivedTableDefinition, onClause As IPredicate) As IDynamicRelation
		Public MustOverride Function CreateDynamicRelation(leftOperand As DerivedTableDefinition, joinType As JoinHint, rightOperandEntityName As String, aliasRightOperand As String, onClause As IPredicate) As IDynamicRelation
		Public MustOverride Function CreateDynamicRelation(leftOperandEntityName As String, joinType As JoinHint, rightOperandEntityName As String, aliasLeftOperand As String, aliasRightOperand As String, onClause As IPredicate) As IDynamicRelation

		''' <summary>The inheritance info provider of the generated code (used to resolve entity subtypes).</summary>
		Public MustOverride Function ObtainInheritanceInfoProviderInstance() As IInheritanceInfoProvider
	End Class

End Namespace
