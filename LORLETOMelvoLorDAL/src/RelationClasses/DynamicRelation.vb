Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Class for a self built relation with a free definition.
	''' </summary>
	<Serializable()> _
	Public Class DynamicRelation : inherits SD.LLBLGen.Pro.ORMSupportClasses.DynamicRelationBase
	 	''' <summary>CTor</summary>
		''' <param name="leftOperand">the entity type instance to use for the creation of the relation</param>
		Public Sub New(ByVal leftOperand As DerivedTableDefinition)
			' as unknown jointype is used: if filters are specfied on the relation, it's assumed it's an outer join to preserve back-compatibility
			Me.InitClass(JoinHint.None, String.Empty, string.Empty, nothing, leftOperand, nothing)
		End Sub

		''' <summary>CTor for a relation with an assumed jointype</summary>
		''' <param name="leftOperand">the left operand for the join.</param>
		''' <param name="joinType">the type of join to use, if filters are specified, it's inferred a join hint should be extracted and generated</param>
		''' <param name="onClause">the on predicate of the relation</param>
		''' <param name="rightOperand">the right operand of the join</param>
		Public Sub New(ByVal leftOperand As DerivedTableDefinition, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperand As DerivedTableDefinition, ByVal onClause As IPredicate)
			' Both operands are derived tables, so no entity aliases are passed. The join type and
			' ON predicate are used exactly as given.
			MyBase.InitClass(joinType, string.Empty, string.Empty, onClause, leftOperand, rightOperand)
		End Sub

		''' <summary>CTor for a relation with an assumed jointype</summary>
		''' <param name="leftOperand">the left operand for the join.</param>
		''' <param name="joinType">the type of join to use, if filters are specified, it's inferred a join hint should be extracted and generated</param>
		''' <param name="onClause">the on predicate of the relation</param>
		''' <param name="rightOperand">the right operand of the join</param>
		Public Sub New(ByVal leftOperand As DerivedTableDefinition, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperand As EntityType, ByVal aliasRightOperand As String, ByVal onClause As IPredicate)
			' InitClass takes entity instances, so the right EntityType value is turned into a new
			' entity through GeneralEntityFactory. Only the right side receives an alias.
			MyBase.InitClass(joinType, string.Empty, aliasRightOperand, onClause, leftOperand, GeneralEntityFactory.Create(rightOperand))
		End Sub

		''' <summary>CTor for a relation of which the join hint is defined.</summary>
		''' <param name="leftOperand">the left operand for the join.</param>
		''' <param name="joinType">the type of join to use, if filters are specified, it's inferred a join hint should be extracted and generated</param>
		''' <param name="rightOperand">the right operand of the join</param>
		''' <param name="onClause">the on predicate of the relation</param>
		Public Sub New(ByVal leftOperand As EntityType, ByVal joinType As SD.LLBLGen.Pro.ORMSupportClasses.JoinHint, ByVal rightOperand As EntityType, ByVal aliasLeftOperand As String, ByVal aliasRightOperand As String, ByVal onClause As IPredicate)
			' Both EntityType values are turned into entity instances the same way, and each alias
			' applies to its own side of the join.
			MyBase.InitClass(joinType, aliasLeftOperand, aliasRightOperand, onClause, GeneralEntityFactory.Create(leftOperand), GeneralEntityFactory.Create(rightOperand))
		End Sub

		''' <summary>
		''' Gets the inheritance info provider. For TargetPerEntityInheritance relations to work in prefetch paths and sorting, it's mandatory to specify this info provider
		''' </summary>
		Protected Overrides Function GetInheritanceProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			' Returns the same shared instance that the generated relation classes use for their
			' inheritance info. Dynamic and generated relations therefore resolve entity
			' hierarchies from one source.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
	End Class
End Namespace
