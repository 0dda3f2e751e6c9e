' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the query API (predicates, sorting, grouping, relations/joins, derived tables, prefetch paths), written from the
' generated data-access layer that builds them. These classes hold the query's parts; the query engine
' (QueryEngine.vb) turns them into SQL, and the DAO executes prefetch paths.
Imports System.Collections.Generic

Namespace SD.LLBLGen.Pro.ORMSupportClasses

#Region "Predicates"

	''' <summary>Predicates joined with AND; empty means no restriction.</summary>
	<Serializable()>
	Public Class PredicateExpression
		Implements IPredicateExpression

		''' <summary>
		''' This list holds only the predicates, and all of them are joined with AND. The library's
		''' PredicateExpression also supports AddWithOr and stores an AND or OR operator with each
		''' element, so no OR condition can be built with this stub.
		''' </summary>
		Private ReadOnly _predicates As New List(Of IPredicate)()

		Public Sub New()
		End Sub

		Public Sub New(predicateToAdd As IPredicate)
			Add(predicateToAdd)
		End Sub

		Public ReadOnly Property Count As Integer Implements IPredicateExpression.Count
			Get
				Return _predicates.Count
			End Get
		End Property

		''' <summary>Same as AddWithAnd.</summary>
		Public Function Add(predicateToAdd As IPredicate) As IPredicateExpression Implements IPredicateExpression.Add
			Return AddWithAnd(predicateToAdd)
		End Function

		Public Function AddWithAnd(predicateToAdd As IPredicate) As IPredicateExpression Implements IPredicateExpression.AddWithAnd
			_predicates.Add(predicateToAdd)
			Return Me
		End Function

		Friend ReadOnly Property Predicates As List(Of IPredicate)
			Get
				Return _predicates
			End Get
		End Property
	End Class

	''' <summary>Base of the single-field predicates: the field, and the table alias it is read from.</summary>
	<Serializable()>
	Public MustInherit Class FieldPredicateBase
		Implements IPredicate

		''' <summary>
		''' The library's predicates also carry a Negate flag that turns the condition into NOT
		''' (...). The predicates in this stub have no such flag, so none of them can be negated.
		''' </summary>
		Private ReadOnly _field As IEntityFieldCore
		Private ReadOnly _objectAlias As String

		Protected Sub New(field As IEntityFieldCore, objectAlias As String)
			_field = field
			_objectAlias = If(objectAlias, String.Empty)
		End Sub

		Friend ReadOnly Property Field As IEntityFieldCore
			Get
				Return _field
			End Get
		End Property

		Friend ReadOnly Property ObjectAlias As String
			Get
				Return _objectAlias
			End Get
		End Property
	End Class

	''' <summary>field (op) value. Without a value the field's CurrentValue (at construction) is compared.
	''' A Nothing value with Equal / NotEqual gives IS NULL / IS NOT NULL.</summary>
	<Serializable()>
	Public Class FieldCompareValuePredicate
		Inherits FieldPredicateBase

		Private ReadOnly _operator As ComparisonOperator
		Private ReadOnly _value As Object

		Public Sub New(field As IEntityFieldCore, comparisonOperator As ComparisonOperator)
			Me.New(field, comparisonOperator, field.CurrentValue, String.Empty)
		End Sub

		Public Sub New(field As IEntityFieldCore, comparisonOperator As ComparisonOperator, value As Object)
			Me.New(field, comparisonOperator, value, String.Empty)
		End Sub

		Public Sub New(field As IEntityFieldCore, comparisonOperator As ComparisonOperator, value As Object, objectAlias As String)
			MyBase.New(field, objectAlias)
			_operator = comparisonOperator
			_value = value
		End Sub

		Friend ReadOnly Property [Operator] As ComparisonOperator
			Get
				Return _operator
			End Get
		End Property

		Friend ReadOnly Property Value As Object
			Get
				Return _value
			End Get
		End Property
	End Class

	''' <summary>field IN (value1, value2, ...). An empty set matches nothing.</summary>
	<Serializable()>
	Public Class FieldCompareRangePredicate
		Inherits FieldPredicateBase

		Private ReadOnly _values As New List(Of Object)()

		Public Sub New(field As IEntityFieldCore, ParamArray values As Object())
			Me.New(field, String.Empty, CType(values, ICollection))
		End Sub

		Public Sub New(field As IEntityFieldCore, values As ICollection)
			Me.New(field, String.Empty, values)
		End Sub

		Public Sub New(field As IEntityFieldCore, objectAlias As String, values As ICollection)
			MyBase.New(field, objectAlias)
			For Each value As Object In values
				_values.Add(value)
			Next
		End Sub

		Friend ReadOnly Property Values As List(Of Object)
			Get
				Return _values
			End Get
		End Property
	End Class

	''' <summary>field (op) otherField: compares two columns, for example in the ON clause of a dynamic relation.</summary>
	<Serializable()>
	Public Class FieldCompareFieldPredicate
		Inherits FieldPredicateBase

		Private ReadOnly _operator As ComparisonOperator
		Private ReadOnly _otherField As IEntityFieldCore
		Private ReadOnly _otherObjectAlias As String

		Public Sub New(field As IEntityFieldCore, comparisonOperator As ComparisonOperator, otherField As IEntityFieldCore)
			Me.New(field, String.Empty, comparisonOperator, otherField, String.Empty)
		End Sub

		Public Sub New(field As IEntityFieldCore, objectAlias As String, comparisonOperator As ComparisonOperator, otherField As IEntityFieldCore, otherObjectAlias As String)
			MyBase.New(field, objectAlias)
			_operator = comparisonOperator
			_otherField = otherField
			_otherObjectAlias = If(otherObjectAlias, String.Empty)
		End Sub

		Friend ReadOnly Property [Operator] As ComparisonOperator
			Get
				Return _operator
			End Get
		End Property

		Friend ReadOnly Property OtherField As IEntityFieldCore
			Get
				Return _otherField
			End Get
		End Property

		Friend ReadOnly Property OtherObjectAlias As String
			Get
				Return _otherObjectAlias
			End Get
		End Property
	End Class

#End Region

#Region "Sorting and grouping"

	''' <summary>Sort on one field, read from the table (alias) objectAlias when given.</summary>
	<Serializable()>
	Public Class SortClause
		Implements ISortClause

		Private ReadOnly _field As IEntityFieldCore
		Private ReadOnly _sortOperator As SortOperator
		Private ReadOnly _objectAlias As String

		Public Sub New(fieldToSort As IEntityFieldCore, operatorToUse As SortOperator)
			Me.New(fieldToSort, operatorToUse, String.Empty)
		End Sub

		Public Sub New(fieldToSort As IEntityFieldCore, operatorToUse As SortOperator, objectAlias As String)
			_field = fieldToSort
			_sortOperator = operatorToUse
			_objectAlias = If(objectAlias, String.Empty)
		End Sub

		Public ReadOnly Property FieldToSortCore As IEntityFieldCore Implements ISortClause.FieldToSortCore
			Get
				Return _field
			End Get
		End Property

		Public ReadOnly Property SortOperatorToUse As SortOperator Implements ISortClause.SortOperatorToUse
			Get
				Return _sortOperator
			End Get
		End Property

		Friend ReadOnly Property ObjectAlias As String
			Get
				Return _objectAlias
			End Get
		End Property
	End Class

	''' <summary>The sort clauses of a query, in order of precedence.</summary>
	<Serializable()>
	Public Class SortExpression
		Implements ISortExpression

		Private ReadOnly _clauses As New List(Of ISortClause)()

		Public Sub New()
		End Sub

		Public Sub New(clauseToAdd As ISortClause)
			Add(clauseToAdd)
		End Sub

		Public Function Add(clauseToAdd As ISortClause) As Integer
			_clauses.Add(clauseToAdd)
			Return _clauses.Count - 1
		End Function

		Public ReadOnly Property Count As Integer Implements ISortExpression.Count
			Get
				Return _clauses.Count
			End Get
		End Property

		Public Function GetEnumerator() As IEnumerator(Of ISortClause) Implements IEnumerable(Of ISortClause).GetEnumerator
			Return _clauses.GetEnumerator()
		End Function

		Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _clauses.GetEnumerator()
		End Function
	End Class

	''' <summary>The GROUP BY fields of a query.</summary>
	<Serializable()>
	Public Class GroupByCollection
		Implements IGroupByCollection

		Private ReadOnly _fields As New List(Of IEntityFieldCore)()

		Public Sub New()
		End Sub

		Public Sub New(fieldToAdd As IEntityFieldCore)
			Add(fieldToAdd)
		End Sub

		Public Function Add(fieldToAdd As IEntityFieldCore) As Integer
			_fields.Add(fieldToAdd)
			Return _fields.Count - 1
		End Function

		Public ReadOnly Property Count As Integer Implements IGroupByCollection.Count
			Get
				Return _fields.Count
			End Get
		End Property

		Public Function GetEnumerator() As IEnumerator(Of IEntityFieldCore) Implements IEnumerable(Of IEntityFieldCore).GetEnumerator
			Return _fields.GetEnumerator()
		End Function

		Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _fields.GetEnumerator()
		End Function
	End Class

#End Region

#Region "Relations"

	''' <summary>A relation between two entities over field pairs (primary key field, foreign key field).
	''' In a join the start entity is the side already in the query; the end entity is joined to it.</summary>
	<Serializable()>
	Public Class EntityRelation
		Implements IEntityRelation

		Private ReadOnly _pkFields As New List(Of IEntityFieldCore)()
		Private ReadOnly _fkFields As New List(Of IEntityFieldCore)()
		Private _typeOfRelation As RelationType
		Private _mappedFieldName As String
		Private _startEntityIsPkSide As Boolean
		Private _aliasStartEntity As String = String.Empty
		Private _aliasEndEntity As String = String.Empty
		Private _hintForJoins As JoinHint = JoinHint.None
		Private _inheritanceInfoPkSideEntity As InheritanceInfo
		Private _inheritanceInfoFkSideEntity As InheritanceInfo

		Protected Sub New()
		End Sub

		Public Sub New(typeOfRelation As RelationType, mappedFieldName As String, startEntityIsPkSide As Boolean)
			_typeOfRelation = typeOfRelation
			_mappedFieldName = mappedFieldName
			_startEntityIsPkSide = startEntityIsPkSide
		End Sub

		Public Sub AddEntityFieldPair(Of TField As IEntityFieldCore)(primaryKeyField As TField, foreignKeyField As TField) Implements IEntityRelation.AddEntityFieldPair
			_pkFields.Add(primaryKeyField)
			_fkFields.Add(foreignKeyField)
		End Sub

		Public Sub SetAliases(aliasStartEntity As String, aliasEndEntity As String) Implements IEntityRelation.SetAliases
			_aliasStartEntity = If(aliasStartEntity, String.Empty)
			_aliasEndEntity = If(aliasEndEntity, String.Empty)
		End Sub

		Public ReadOnly Property TypeOfRelation As RelationType Implements IEntityRelation.TypeOfRelation
			Get
				Return _typeOfRelation
			End Get
		End Property

		Public ReadOnly Property MappedFieldName As String Implements IEntityRelation.MappedFieldName
			Get
				Return _mappedFieldName
			End Get
		End Property

		Public ReadOnly Property StartEntityIsPkSide As Boolean Implements IEntityRelation.StartEntityIsPkSide
			Get
				Return _startEntityIsPkSide
			End Get
		End Property

		Public ReadOnly Property AmountFields As Integer Implements IEntityRelation.AmountFields
			Get
				Return _pkFields.Count
			End Get
		End Property

		Public Function GetPKEntityFieldCore(index As Integer) As IEntityFieldCore Implements IEntityRelation.GetPKEntityFieldCore
			Return _pkFields(index)
		End Function

		Public Function GetFKEntityFieldCore(index As Integer) As IEntityFieldCore Implements IEntityRelation.GetFKEntityFieldCore
			Return _fkFields(index)
		End Function

		Public ReadOnly Property AliasStartEntity As String Implements IEntityRelation.AliasStartEntity
			Get
				Return _aliasStartEntity
			End Get
		End Property

		Public ReadOnly Property AliasEndEntity As String Implements IEntityRelation.AliasEndEntity
			Get
				Return _aliasEndEntity
			End Get
		End Property

		Public Property HintForJoins As JoinHint Implements IEntityRelation.HintForJoins
			Get
				Return _hintForJoins
			End Get
			Set(value As JoinHint)
				_hintForJoins = value
			End Set
		End Property

		Public Property InheritanceInfoPkSideEntity As InheritanceInfo Implements IEntityRelation.InheritanceInfoPkSideEntity
			Get
				Return _inheritanceInfoPkSideEntity
			End Get
			Set(value As InheritanceInfo)
				_inheritanceInfoPkSideEntity = value
			End Set
		End Property

		Public Property InheritanceInfoFkSideEntity As InheritanceInfo Implements IEntityRelation.InheritanceInfoFkSideEntity
			Get
				Return _inheritanceInfoFkSideEntity
			End Get
			Set(value As InheritanceInfo)
				_inheritanceInfoFkSideEntity = value
			End Set
		End Property
	End Class

	''' <summary>A join between a derived table or entity (left) and another derived table or entity (right)
	''' on a free ON predicate. With only a left operand, the left operand is the start of the FROM clause.</summary>
	<Serializable()>
	Public MustInherit Class DynamicRelationBase
		Inherits EntityRelation
		Implements IDynamicRelation

		Private _leftOperand As Object
		Private _rightOperand As Object
		Private _onClause As IPredicate

		Protected Sub New()
			MyBase.New()
		End Sub

		''' <param name="leftOperand">a DerivedTableDefinition or an IEntity</param>
		''' <param name="rightOperand">a DerivedTableDefinition, an IEntity, or Nothing</param>
		Protected Sub InitClass(joinType As JoinHint, aliasLeftOperand As String, aliasRightOperand As String, onClause As IPredicate, leftOperand As Object, rightOperand As Object)
			_leftOperand = leftOperand
			_rightOperand = rightOperand
			_onClause = onClause
			Me.HintForJoins = joinType
			Me.SetAliases(OperandAlias(leftOperand, aliasLeftOperand), OperandAlias(rightOperand, aliasRightOperand))
		End Sub

		Private Shared Function OperandAlias(operand As Object, givenAlias As String) As String
			Dim derivedTable As DerivedTableDefinition = TryCast(operand, DerivedTableDefinition)
			If derivedTable IsNot Nothing Then
				Return derivedTable.Alias
			End If
			Return givenAlias
		End Function

		''' <summary>The inheritance info provider of the generated code.</summary>
		Protected Overridable Function GetInheritanceProvider() As IInheritanceInfoProvider
			Return Nothing
		End Function

		Friend ReadOnly Property LeftOperand As Object
			Get
				Return _leftOperand
			End Get
		End Property

		Friend ReadOnly Property RightOperand As Object
			Get
				Return _rightOperand
			End Get
		End Property

		Friend ReadOnly Property OnClause As IPredicate
			Get
				Return _onClause
			End Get
		End Property
	End Class

	''' <summary>A subquery used as a table in a FROM clause: its own fields, filter, relations and grouping,
	''' known in the outer query by its alias. Outer fields read from it carry that alias as ObjectAlias.</summary>
	<Serializable()>
	Public Class DerivedTableDefinition
		Private ReadOnly _fields As IEntityFields
		Private ReadOnly _alias As String
		Private ReadOnly _filter As IPredicate
		Private ReadOnly _relations As IRelationCollection
		Private ReadOnly _groupBy As IGroupByCollection

		Public Sub New(fields As IEntityFields, [alias] As String, Optional filter As IPredicate = Nothing, Optional relations As IRelationCollection = Nothing, Optional groupBy As IGroupByCollection = Nothing)
			_fields = fields
			_alias = [alias]
			_filter = filter
			_relations = relations
			_groupBy = groupBy
		End Sub

		Friend ReadOnly Property Fields As IEntityFields
			Get
				Return _fields
			End Get
		End Property

		Friend ReadOnly Property [Alias] As String
			Get
				Return _alias
			End Get
		End Property

		Friend ReadOnly Property Filter As IPredicate
			Get
				Return _filter
			End Get
		End Property

		Friend ReadOnly Property Relations As IRelationCollection
			Get
				Return _relations
			End Get
		End Property

		Friend ReadOnly Property GroupBy As IGroupByCollection
			Get
				Return _groupBy
			End Get
		End Property
	End Class

	''' <summary>The relations of a query, in join order, with the aliases and join hints given when added.</summary>
	<Serializable()>
	Public Class RelationCollection
		Implements IRelationCollection

		Private ReadOnly _relations As New List(Of IEntityRelation)()
		Private _obeyWeakRelations As Boolean

		Public Sub New()
		End Sub

		Public Property ObeyWeakRelations As Boolean Implements IRelationCollection.ObeyWeakRelations
			Get
				Return _obeyWeakRelations
			End Get
			Set(value As Boolean)
				_obeyWeakRelations = value
			End Set
		End Property

		Default Public ReadOnly Property Item(index As Integer) As IEntityRelation Implements IRelationCollection.Item
			Get
				Return _relations(index)
			End Get
		End Property

		Public ReadOnly Property Count As Integer Implements IRelationCollection.Count
			Get
				Return _relations.Count
			End Get
		End Property

		''' <summary>Adds the relation with the aliases and join hint it already carries.</summary>
		Public Function Add(relationToAdd As IEntityRelation) As Integer Implements IRelationCollection.Add
			_relations.Add(relationToAdd)
			Return _relations.Count - 1
		End Function

		''' <summary>Adds the relation with its end entity known under aliasRelationEndEntity.</summary>
		Public Function Add(relationToAdd As IEntityRelation, aliasRelationEndEntity As String) As Integer Implements IRelationCollection.Add
			relationToAdd.SetAliases(relationToAdd.AliasStartEntity, aliasRelationEndEntity)
			Return Add(relationToAdd)
		End Function

		Public Function Add(relationToAdd As IEntityRelation, aliasRelationStartEntity As String, aliasRelationEndEntity As String, hint As JoinHint) As Integer Implements IRelationCollection.Add
			relationToAdd.SetAliases(aliasRelationStartEntity, aliasRelationEndEntity)
			relationToAdd.HintForJoins = hint
			Return Add(relationToAdd)
		End Function

		Public Function GetEnumerator() As IEnumerator(Of IEntityRelation) Implements IEnumerable(Of IEntityRelation).GetEnumerator
			Return _relations.GetEnumerator()
		End Function

		Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _relations.GetEnumerator()
		End Function
	End Class

#End Region

#Region "Prefetch paths and field lists"

	''' <summary>Fields to leave out of an entity fetch. The generated code only passes it on (always Nothing),
	''' so it carries no members.</summary>
	<Serializable()>
	Public Class ExcludeIncludeFieldsList
	End Class

	''' <summary>The related sets to fetch together with entities of one type (EntityType value).</summary>
	<Serializable()>
	Public Class PrefetchPath
		Implements IPrefetchPath

		Private ReadOnly _elements As New List(Of IPrefetchPathElement)()
		Private ReadOnly _entityType As Integer

		Public Sub New(entityType As Integer)
			_entityType = entityType
		End Sub

		Public Function Add(elementToAdd As IPrefetchPathElement) As IPrefetchPathElement Implements IPrefetchPath.Add
			_elements.Add(elementToAdd)
			Return elementToAdd
		End Function

		Public ReadOnly Property Count As Integer Implements IPrefetchPath.Count
			Get
				Return _elements.Count
			End Get
		End Property

		Public ReadOnly Property EntityType As Integer Implements IPrefetchPath.EntityType
			Get
				Return _entityType
			End Get
		End Property

		Public Function GetEnumerator() As IEnumerator(Of IPrefetchPathElement) Implements IEnumerable(Of IPrefetchPathElement).GetEnumerator
			Return _elements.GetEnumerator()
		End Function

		Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _elements.GetEnumerator()
		End Function
	End Class

	''' <summary>One step of a prefetch path: which related set to fetch (into which property of the owner),
	''' over which relation, with which filter, sorting and limit; SubPath holds the steps below it.</summary>
	<Serializable()>
	Public Class PrefetchPathElement
		Implements IPrefetchPathElement

		Private ReadOnly _retrievalCollection As IEntityCollection
		Private ReadOnly _relation As IEntityRelation
		Private ReadOnly _destinationEntityType As Integer
		Private ReadOnly _toFetchEntityType As Integer
		Private ReadOnly _maxAmountOfItemsToReturn As Integer
		Private ReadOnly _sorter As ISortExpression
		Private ReadOnly _filter As IPredicateExpression
		Private ReadOnly _filterRelations As IRelationCollection
		Private ReadOnly _propertyName As String
		Private ReadOnly _typeOfRelation As RelationType
		Private ReadOnly _subPath As PrefetchPath

		Public Sub New(retrievalCollection As IEntityCollection, relation As IEntityRelation, destinationEntityType As Integer, toFetchEntityType As Integer, maxAmountOfItemsToReturn As Integer, sorter As ISortExpression, filter As IPredicateExpression, filterRelations As IRelationCollection, propertyName As String, typeOfRelation As RelationType)
			_retrievalCollection = retrievalCollection
			_relation = relation
			_destinationEntityType = destinationEntityType
			_toFetchEntityType = toFetchEntityType
			_maxAmountOfItemsToReturn = maxAmountOfItemsToReturn
			_sorter = sorter
			_filter = filter
			_filterRelations = filterRelations
			_propertyName = propertyName
			_typeOfRelation = typeOfRelation
			_subPath = New PrefetchPath(toFetchEntityType)
		End Sub

		Public ReadOnly Property RetrievalCollection As IEntityCollection Implements IPrefetchPathElement.RetrievalCollection
			Get
				Return _retrievalCollection
			End Get
		End Property

		Public ReadOnly Property Relation As IEntityRelation Implements IPrefetchPathElement.Relation
			Get
				Return _relation
			End Get
		End Property

		Public ReadOnly Property DestinationEntityType As Integer Implements IPrefetchPathElement.DestinationEntityType
			Get
				Return _destinationEntityType
			End Get
		End Property

		Public ReadOnly Property ToFetchEntityType As Integer Implements IPrefetchPathElement.ToFetchEntityType
			Get
				Return _toFetchEntityType
			End Get
		End Property

		Public ReadOnly Property MaxAmountOfItemsToReturn As Integer Implements IPrefetchPathElement.MaxAmountOfItemsToReturn
			Get
				Return _maxAmountOfItemsToReturn
			End Get
		End Property

		Public ReadOnly Property Sorter As ISortExpression Implements IPrefetchPathElement.Sorter
			Get
				Return _sorter
			End Get
		End Property

		Public ReadOnly Property Filter As IPredicateExpression Implements IPrefetchPathElement.Filter
			Get
				Return _filter
			End Get
		End Property

		Public ReadOnly Property FilterRelations As IRelationCollection Implements IPrefetchPathElement.FilterRelations
			Get
				Return _filterRelations
			End Get
		End Property

		Public ReadOnly Property PropertyName As String Implements IPrefetchPathElement.PropertyName
			Get
				Return _propertyName
			End Get
		End Property

		Public ReadOnly Property TypeOfRelation As RelationType Implements IPrefetchPathElement.TypeOfRelation
			Get
				Return _typeOfRelation
			End Get
		End Property

		Public ReadOnly Property SubPath As IPrefetchPath Implements IPrefetchPathElement.SubPath
			Get
				Return _subPath
			End Get
		End Property
	End Class

#End Region

End Namespace
