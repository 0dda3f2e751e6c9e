' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the interfaces and enums that the generated data-access layer uses, written from its callers.
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	Public Enum EntityState
		[New]
		Fetched
		Deleted
	End Enum

	Public Enum InheritanceHierarchyType
		None
		TargetPerEntity
		TargetPerEntityHierarchy
	End Enum

	Public Enum ComparisonOperator
		Equal
		NotEqual
		GreaterThan
		GreaterEqual
		LesserThan
		LessEqual
	End Enum

	Public Enum RelationType
		OneToMany
		OneToOne
		ManyToOne
		ManyToMany
	End Enum

	Public Enum JoinHint
		None
		Inner
		Left
		Right
	End Enum

	Public Enum AggregateFunction
		None
		Count
		CountDistinct
		CountRow
		Sum
		Avg
		Max
		Min
	End Enum

	Public Enum SortOperator
		Ascending
		Descending
	End Enum

	''' <summary>Name and type facts of one field of an entity or typed view.</summary>
	Public Interface IFieldInfo
		ReadOnly Property ContainingObjectName As String
		ReadOnly Property Name As String
		ReadOnly Property DataType As Type
		ReadOnly Property IsPrimaryKey As Boolean
		ReadOnly Property IsForeignKey As Boolean
		ReadOnly Property IsReadOnly As Boolean
		ReadOnly Property IsNullable As Boolean
		ReadOnly Property FieldIndex As Integer
	End Interface

	''' <summary>Where a field lives in the database.</summary>
	Public Interface IFieldPersistenceInfo
		ReadOnly Property SourceObjectName As String
		ReadOnly Property SourceColumnName As String
		ReadOnly Property IsIdentity As Boolean
	End Interface

	Public Interface IExpression
	End Interface

	Public Interface IEntityFieldCore
		Inherits IFieldInfo
		''' <summary>Persistence info; Nothing for a field that is not mapped.</summary>
		Property PersistenceInfo As IFieldPersistenceInfo
		Property CurrentValue As Object
		''' <summary>The value as last read from (or written to) the database.</summary>
		ReadOnly Property DbValue As Object
		Property IsChanged As Boolean
		''' <summary>True when the value read from the database was NULL (or nothing was read).</summary>
		ReadOnly Property IsNull As Boolean
		''' <summary>Name of the field in a resultset (defaults to Name).</summary>
		Property [Alias] As String
		''' <summary>Alias of the entity/table the field is read from in a query (empty: the table itself).</summary>
		Property ObjectAlias As String
		Property ExpressionToApply As IExpression
		Property AggregateFunctionToApply As AggregateFunction
		''' <summary>Sets CurrentValue without checks and without marking the field changed.</summary>
		Function ForcedCurrentValueWrite(value As Object) As Boolean
		''' <summary>Stores a value read from the database: DbValue = CurrentValue = value, IsChanged = False.</summary>
		Sub ForcedDbValueWrite(value As Object)
		''' <summary>DbValue = CurrentValue, IsChanged = False.</summary>
		Sub AcceptChange()
		Function Clone() As IEntityFieldCore
	End Interface

	Public Interface IEntityField
		Inherits IEntityFieldCore
	End Interface

	Public Interface IEntityFields
		Inherits IEnumerable
		Default Property Item(index As Integer) As IEntityField
		Default ReadOnly Property Item(name As String) As IEntityField
		ReadOnly Property Count As Integer
		Property State As EntityState
		''' <summary>True when any field changed since the last fetch/save.</summary>
		Property IsDirty As Boolean
		ReadOnly Property PrimaryKeyFields As List(Of IEntityField)
		Sub AcceptChanges()
		Function Clone() As IEntityFields
		Sub DefineField(fieldToDefine As IEntityField, fieldIndex As Integer, [alias] As String, entityAlias As String, aggregateFunctionToApply As AggregateFunction)
	End Interface

	Public Interface ITypeDefaultValue
		Function DefaultValue(defaultValueType As Type) As Object
	End Interface

	Public Interface IFieldInfoProvider
		Function GetEntityFields(inheritanceInfoProvider As IInheritanceInfoProvider, persistenceInfoProvider As IPersistenceInfoProvider, entityName As String) As IEntityFields
		Function GetEntityFieldsArray(entityName As String, persistenceInfoProvider As IPersistenceInfoProvider) As IEntityFieldCore()
		Function GetFieldIndexes(elementName As String) As Dictionary(Of String, Integer)
		Function GetFieldInfo(elementName As String, elementFieldName As String) As IFieldInfo
		Function GetFieldInfo(elementName As String, fieldIndex As Integer) As IFieldInfo
	End Interface

	Public Interface IPersistenceInfoProvider
		Function GetFieldPersistenceInfo(elementName As String, fieldName As String) As IFieldPersistenceInfo
	End Interface

	Public Interface IInheritanceInfoProvider
		Function GetEntityFactory(entityName As String, fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory
		Function GetHierarchyRelations(entityName As String, objectAlias As String) As IRelationCollection
		Function GetInheritanceInfo(forEntityName As String) As InheritanceInfo
		Function GetInheritanceInfo(forEntityName As String, lookForSubtypes As Boolean) As InheritanceInfo
	End Interface

	' ---- predicates, sorting, grouping, relations, prefetch paths ----

	''' <summary>A filter. Predicate classes carry data; the query engine turns them into SQL.</summary>
	Public Interface IPredicate
	End Interface

	Public Interface IPredicateExpression
		Inherits IPredicate
		Function Add(predicateToAdd As IPredicate) As IPredicateExpression
		Function AddWithAnd(predicateToAdd As IPredicate) As IPredicateExpression
		ReadOnly Property Count As Integer
	End Interface

	Public Interface ISortClause
		ReadOnly Property FieldToSortCore As IEntityFieldCore
		ReadOnly Property SortOperatorToUse As SortOperator
	End Interface

	Public Interface ISortExpression
		Inherits IEnumerable(Of ISortClause)
		ReadOnly Property Count As Integer
	End Interface

	Public Interface IGroupByCollection
		Inherits IEnumerable(Of IEntityFieldCore)
		ReadOnly Property Count As Integer
	End Interface

	Public Interface IEntityRelation
		Property InheritanceInfoFkSideEntity As InheritanceInfo
		Property InheritanceInfoPkSideEntity As InheritanceInfo
		Sub AddEntityFieldPair(Of TField As IEntityFieldCore)(primaryKeyField As TField, foreignKeyField As TField)
		Sub SetAliases(aliasStartEntity As String, aliasEndEntity As String)
		ReadOnly Property TypeOfRelation As RelationType
		''' <summary>The property name this relation maps on the start entity.</summary>
		ReadOnly Property MappedFieldName As String
		ReadOnly Property StartEntityIsPkSide As Boolean
		ReadOnly Property AmountFields As Integer
		Function GetPKEntityFieldCore(index As Integer) As IEntityFieldCore
		Function GetFKEntityFieldCore(index As Integer) As IEntityFieldCore
		ReadOnly Property AliasStartEntity As String
		ReadOnly Property AliasEndEntity As String
		Property HintForJoins As JoinHint
	End Interface

	Public Interface IDynamicRelation
		Inherits IEntityRelation
	End Interface

	Public Interface IRelationCollection
		Inherits IEnumerable(Of IEntityRelation)
		Property ObeyWeakRelations As Boolean
		Default ReadOnly Property Item(index As Integer) As IEntityRelation
		ReadOnly Property Count As Integer
		Function Add(relationToAdd As IEntityRelation) As Integer
		Function Add(relationToAdd As IEntityRelation, aliasRelationEndEntity As String) As Integer
		Function Add(relationToAdd As IEntityRelation, aliasRelationStartEntity As String, aliasRelationEndEntity As String, hint As JoinHint) As Integer
	End Interface

	Public Interface IPrefetchPathElement
		ReadOnly Property RetrievalCollection As IEntityCollection
		ReadOnly Property Relation As IEntityRelation
		ReadOnly Property DestinationEntityType As Integer
		ReadOnly Property ToFetchEntityType As Integer
		ReadOnly Property MaxAmountOfItemsToReturn As Integer
		ReadOnly Property Sorter As ISortExpression
		ReadOnly Property Filter As IPredicateExpression
		ReadOnly Property FilterRelations As IRelationCollection
		ReadOnly Property PropertyName As String
		ReadOnly Property TypeOfRelation As RelationType
		''' <summary>Elements to fetch below this one (for the entities this element fetched).</summary>
		ReadOnly Property SubPath As IPrefetchPath
	End Interface

	Public Interface IPrefetchPath
		Inherits IEnumerable(Of IPrefetchPathElement)
		Function Add(elementToAdd As IPrefetchPathElement) As IPrefetchPathElement
		ReadOnly Property Count As Integer
		''' <summary>The EntityType value of the root entity of this path.</summary>
		ReadOnly Property EntityType As Integer
	End Interface

	' ---- entities, collections, views ----

	Public Interface IEntityCore
		ReadOnly Property LLBLGenProEntityName As String
		Property IsNew As Boolean
		Property IsDirty As Boolean
		Property Validator As IValidator
	End Interface

	Public Interface IEntity
		Inherits IEntityCore, ITransactionalElement, INotifyPropertyChanged
		Property Fields As IEntityFields
		ReadOnly Property LLBLGenProEntityTypeValue As Integer
		Property ActiveContext As Context
		Function GetEntityFactory() As IEntityFactory
		Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
		Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
		Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String)
		Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
		Function GetDependingRelatedEntities() As List(Of IEntity)
		Function GetDependentRelatedEntities() As List(Of IEntity)
		Function GetMemberEntityCollections() As List(Of IEntityCollection)
		Function Save() As Boolean
		Function Save(recurse As Boolean) As Boolean
		Function Save(updateRestriction As IPredicate, recurse As Boolean) As Boolean
		Function Delete() As Boolean
		Function Refetch() As Boolean
		Event AfterSave As EventHandler
	End Interface

	Public Interface IValidator
		Sub ValidateEntityBeforeSave(involvedEntity As IEntityCore)
	End Interface

	Public Interface IEntityCollection
		Inherits IList, ITransactionalElement
		Property EntityFactoryToUse As IEntityFactory
		Property SuppressClearInGetMulti As Boolean
		''' <summary>Adds an entity fetched from the database (no containing-entity sync beyond the normal Add).</summary>
		Overloads Function Add(entityToAdd As IEntity) As Integer
		Function SaveMulti(recurse As Boolean) As Integer
	End Interface

	Public Interface ITypedView
		ReadOnly Property CustomPropertiesOfType As Hashtable
		ReadOnly Property FieldsCustomPropertiesOfType As Hashtable
		Function GetFields() As IEntityFields
	End Interface

	Public Interface ITypedListLgp
	End Interface

	' ---- DAO, transactions, factories ----

	Public Interface IDao
		Function FetchExisting(entityToFetch As IEntity, containingTransaction As ITransaction, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
	End Interface

	Public Interface ITransactionalElement
		''' <summary>The transaction this element takes part in; set by ITransaction.Add/Remove.</summary>
		Property Transaction As ITransaction
		ReadOnly Property ParticipatesInTransaction As Boolean
		''' <summary>Called by the transaction after a successful commit.</summary>
		Sub TransactionCommit()
		''' <summary>Called by the transaction after a rollback.</summary>
		Sub TransactionRollback()
	End Interface

	Public Interface ITransaction
		Inherits IDisposable
		ReadOnly Property ConnectionToUse As IDbConnection
		ReadOnly Property PhysicalTransaction As IDbTransaction
		ReadOnly Property Name As String
		ReadOnly Property TransactionIsolationLevel As IsolationLevel
		Sub Add(participant As ITransactionalElement)
		Sub Remove(participant As ITransactionalElement)
		Sub Commit()
		Sub Rollback()
	End Interface

	Public Interface IEntityFactoryCore
		ReadOnly Property ForEntityName As String
	End Interface

	Public Interface IEntityFactory
		Inherits IEntityFactoryCore
		Function Create() As IEntity
		Function Create(fields As IEntityFields) As IEntity
		Function CreateFields() As IEntityFields
		Function CreateEntityCollection() As IEntityCollection
		Function CreateEntityFromEntityTypeValue(entityTypeValue As Integer) As IEntity
		Function CreateHierarchyRelations(objectAlias As String) As IRelationCollection
		Function GetEntityFactory(fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory
	End Interface

	Public Interface IElementCreator
		Function CreateResultsetFields(numberOfFields As Integer) As IEntityFields
		Function GetFactory(entityTypeValue As Integer) As IEntityFactory
		Function GetFactory(typeOfEntity As Type) As IEntityFactory
		Function GetTypedListDao() As IDao
	End Interface

End Namespace
