' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' entity fields, field sets and the field-info / persistence-info / inheritance-info providers, written from the
' generated data-access layer that calls them.
Imports System.Collections.Generic

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Name and type facts of one field, as registered by a field info provider.</summary>
	<Serializable()>
	Friend Class FieldInfo
		Implements IFieldInfo

		Private ReadOnly _containingObjectName As String
		Private ReadOnly _name As String
		Private ReadOnly _dataType As Type
		Private ReadOnly _isPrimaryKey As Boolean
		Private ReadOnly _isForeignKey As Boolean
		Private ReadOnly _isReadOnly As Boolean
		Private ReadOnly _isNullable As Boolean
		Private ReadOnly _fieldIndex As Integer

		Public Sub New(containingObjectName As String, name As String, dataType As Type, isPrimaryKey As Boolean, isForeignKey As Boolean, isReadOnly As Boolean, isNullable As Boolean, fieldIndex As Integer)
			_containingObjectName = containingObjectName
			_name = name
			_dataType = dataType
			_isPrimaryKey = isPrimaryKey
			_isForeignKey = isForeignKey
			_isReadOnly = isReadOnly
			_isNullable = isNullable
			_fieldIndex = fieldIndex
		End Sub

		Public ReadOnly Property ContainingObjectName As String Implements IFieldInfo.ContainingObjectName
			Get
				Return _containingObjectName
			End Get
		End Property

		Public ReadOnly Property Name As String Implements IFieldInfo.Name
			Get
				Return _name
			End Get
		End Property

		Public ReadOnly Property DataType As Type Implements IFieldInfo.DataType
			Get
				Return _dataType
			End Get
		End Property

		Public ReadOnly Property IsPrimaryKey As Boolean Implements IFieldInfo.IsPrimaryKey
			Get
				Return _isPrimaryKey
			End Get
		End Property

		Public ReadOnly Property IsForeignKey As Boolean Implements IFieldInfo.IsForeignKey
			Get
				Return _isForeignKey
			End Get
		End Property

		Public ReadOnly Property IsReadOnly As Boolean Implements IFieldInfo.IsReadOnly
			Get
				Return _isReadOnly
			End Get
		End Property

		Public ReadOnly Property IsNullable As Boolean Implements IFieldInfo.IsNullable
			Get
				Return _isNullable
			End Get
		End Property

		Public ReadOnly Property FieldIndex As Integer Implements IFieldInfo.FieldIndex
			Get
				Return _fieldIndex
			End Get
		End Property

	End Class

	''' <summary>Where a field lives in the database, as registered by a persistence info provider.</summary>
	<Serializable()>
	Friend Class FieldPersistenceInfo
		Implements IFieldPersistenceInfo

		Private ReadOnly _sourceObjectName As String
		Private ReadOnly _sourceColumnName As String
		Private ReadOnly _isIdentity As Boolean

		Public Sub New(sourceObjectName As String, sourceColumnName As String, isIdentity As Boolean)
			_sourceObjectName = sourceObjectName
			_sourceColumnName = sourceColumnName
			_isIdentity = isIdentity
		End Sub

		Public ReadOnly Property SourceObjectName As String Implements IFieldPersistenceInfo.SourceObjectName
			Get
				Return _sourceObjectName
			End Get
		End Property

		Public ReadOnly Property SourceColumnName As String Implements IFieldPersistenceInfo.SourceColumnName
			Get
				Return _sourceColumnName
			End Get
		End Property

		Public ReadOnly Property IsIdentity As Boolean Implements IFieldPersistenceInfo.IsIdentity
			Get
				Return _isIdentity
			End Get
		End Property

	End Class

	''' <summary>One field of an entity, typed view or resultset: its facts, its mapping and its values.</summary>
	<Serializable()>
	Public MustInherit Class EntityFieldCore
		Implements IEntityFieldCore

		Private ReadOnly _fieldInfo As IFieldInfo
		Private _persistenceInfo As IFieldPersistenceInfo
		Private _currentValue As Object
		Private _dbValue As Object
		Private _isChanged As Boolean
		Private _alias As String
		Private _objectAlias As String = String.Empty
		Private _expressionToApply As IExpression
		Private _aggregateFunctionToApply As AggregateFunction = AggregateFunction.None

		Protected Sub New(fieldInfo As IFieldInfo, persistenceInfo As IFieldPersistenceInfo)
			_fieldInfo = fieldInfo
			_persistenceInfo = persistenceInfo
			_alias = fieldInfo.Name
		End Sub

		Public ReadOnly Property ContainingObjectName As String Implements IFieldInfo.ContainingObjectName
			Get
				Return _fieldInfo.ContainingObjectName
			End Get
		End Property

		Public ReadOnly Property Name As String Implements IFieldInfo.Name
			Get
				Return _fieldInfo.Name
			End Get
		End Property

		Public ReadOnly Property DataType As Type Implements IFieldInfo.DataType
			Get
				Return _fieldInfo.DataType
			End Get
		End Property

		Public ReadOnly Property IsPrimaryKey As Boolean Implements IFieldInfo.IsPrimaryKey
			Get
				Return _fieldInfo.IsPrimaryKey
			End Get
		End Property

		Public ReadOnly Property IsForeignKey As Boolean Implements IFieldInfo.IsForeignKey
			Get
				Return _fieldInfo.IsForeignKey
			End Get
		End Property

		Public ReadOnly Property IsReadOnly As Boolean Implements IFieldInfo.IsReadOnly
			Get
				Return _fieldInfo.IsReadOnly
			End Get
		End Property

		Public ReadOnly Property IsNullable As Boolean Implements IFieldInfo.IsNullable
			Get
				Return _fieldInfo.IsNullable
			End Get
		End Property

		Public ReadOnly Property FieldIndex As Integer Implements IFieldInfo.FieldIndex
			Get
				Return _fieldInfo.FieldIndex
			End Get
		End Property

		Public Property PersistenceInfo As IFieldPersistenceInfo Implements IEntityFieldCore.PersistenceInfo
			Get
				Return _persistenceInfo
			End Get
			Set(value As IFieldPersistenceInfo)
				_persistenceInfo = value
			End Set
		End Property

		Public Property CurrentValue As Object Implements IEntityFieldCore.CurrentValue
			Get
				Return _currentValue
			End Get
			Set(value As Object)
				_currentValue = value
			End Set
		End Property

		Public ReadOnly Property DbValue As Object Implements IEntityFieldCore.DbValue
			Get
				Return _dbValue
			End Get
		End Property

		Public Property IsChanged As Boolean Implements IEntityFieldCore.IsChanged
			Get
				Return _isChanged
			End Get
			Set(value As Boolean)
				_isChanged = value
			End Set
		End Property

		Public ReadOnly Property IsNull As Boolean Implements IEntityFieldCore.IsNull
			Get
				Return _dbValue Is Nothing
			End Get
		End Property

		Public Property [Alias] As String Implements IEntityFieldCore.Alias
			Get
				Return _alias
			End Get
			Set(value As String)
				_alias = value
			End Set
		End Property

		Public Property ObjectAlias As String Implements IEntityFieldCore.ObjectAlias
			Get
				Return _objectAlias
			End Get
			Set(value As String)
				_objectAlias = If(value, String.Empty)
			End Set
		End Property

		Public Property ExpressionToApply As IExpression Implements IEntityFieldCore.ExpressionToApply
			Get
				Return _expressionToApply
			End Get
			Set(value As IExpression)
				_expressionToApply = value
			End Set
		End Property

		Public Property AggregateFunctionToApply As AggregateFunction Implements IEntityFieldCore.AggregateFunctionToApply
			Get
				Return _aggregateFunctionToApply
			End Get
			Set(value As AggregateFunction)
				_aggregateFunctionToApply = value
			End Set
		End Property

		Public Function ForcedCurrentValueWrite(value As Object) As Boolean Implements IEntityFieldCore.ForcedCurrentValueWrite
			_currentValue = value
			Return True
		End Function

		Public Sub ForcedDbValueWrite(value As Object) Implements IEntityFieldCore.ForcedDbValueWrite
			If TypeOf value Is DBNull Then
				value = Nothing
			End If
			_dbValue = value
			_currentValue = value
			_isChanged = False
		End Sub

		Public Sub AcceptChange() Implements IEntityFieldCore.AcceptChange
			_dbValue = _currentValue
			_isChanged = False
		End Sub

		Public Function Clone() As IEntityFieldCore Implements IEntityFieldCore.Clone
			Return DirectCast(Me.MemberwiseClone(), IEntityFieldCore)
		End Function
	End Class

	''' <summary>The field class the generated code creates (EntityFieldFactory) and hands out (XFields.Y).</summary>
	<Serializable()>
	Public Class EntityField
		Inherits EntityFieldCore
		Implements IEntityField

		Public Sub New(fieldInfo As IFieldInfo, persistenceInfo As IFieldPersistenceInfo)
			MyBase.New(fieldInfo, persistenceInfo)
		End Sub
	End Class

	''' <summary>The set of fields of one entity, typed view or resultset, with the entity's state.</summary>
	<Serializable()>
	Public Class EntityFields
		Implements IEntityFields

		Private ReadOnly _fields As IEntityField()
		<NonSerialized()> Private ReadOnly _inheritanceInfoProvider As IInheritanceInfoProvider
		Private ReadOnly _fieldNameLookup As Dictionary(Of String, Integer)
		Private _state As EntityState = EntityState.New
		Private _isDirty As Boolean

		Public Sub New(amountFields As Integer)
			Me.New(amountFields, Nothing, Nothing)
		End Sub

		Public Sub New(amountFields As Integer, inheritanceInfoProviderToUse As IInheritanceInfoProvider, fieldNameLookup As Dictionary(Of String, Integer))
			_fields = New IEntityField(amountFields - 1) {}
			_inheritanceInfoProvider = inheritanceInfoProviderToUse
			_fieldNameLookup = fieldNameLookup
		End Sub

		Default Public Property Item(index As Integer) As IEntityField Implements IEntityFields.Item
			Get
				Return _fields(index)
			End Get
			Set(value As IEntityField)
				_fields(index) = value
			End Set
		End Property

		''' <summary>The field with this name (or, for resultsets, this alias); Nothing when there is none.</summary>
		Default Public ReadOnly Property Item(name As String) As IEntityField Implements IEntityFields.Item
			Get
				Dim index As Integer
				If _fieldNameLookup IsNot Nothing AndAlso _fieldNameLookup.TryGetValue(name, index) AndAlso index < _fields.Length Then
					Return _fields(index)
				End If
				For Each field As IEntityField In _fields
					If field IsNot Nothing AndAlso field.Name = name Then
						Return field
					End If
				Next
				For Each field As IEntityField In _fields
					If field IsNot Nothing AndAlso field.Alias = name Then
						Return field
					End If
				Next
				Return Nothing
			End Get
		End Property

		Public ReadOnly Property Count As Integer Implements IEntityFields.Count
			Get
				Return _fields.Length
			End Get
		End Property

		Public Property State As EntityState Implements IEntityFields.State
			Get
				Return _state
			End Get
			Set(value As EntityState)
				_state = value
			End Set
		End Property

		Public Property IsDirty As Boolean Implements IEntityFields.IsDirty
			Get
				Return _isDirty
			End Get
			Set(value As Boolean)
				_isDirty = value
			End Set
		End Property

		Public ReadOnly Property PrimaryKeyFields As List(Of IEntityField) Implements IEntityFields.PrimaryKeyFields
			Get
				Dim toReturn As New List(Of IEntityField)()
				For Each field As IEntityField In _fields
					If field IsNot Nothing AndAlso field.IsPrimaryKey Then
						toReturn.Add(field)
					End If
				Next
				Return toReturn
			End Get
		End Property

		Public Sub AcceptChanges() Implements IEntityFields.AcceptChanges
			For Each field As IEntityField In _fields
				If field IsNot Nothing Then
					field.AcceptChange()
				End If
			Next
			_isDirty = False
		End Sub

		Public Function Clone() As IEntityFields Implements IEntityFields.Clone
			Dim toReturn As New EntityFields(_fields.Length, _inheritanceInfoProvider, _fieldNameLookup)
			For i As Integer = 0 To _fields.Length - 1
				If _fields(i) IsNot Nothing Then
					toReturn._fields(i) = DirectCast(_fields(i).Clone(), IEntityField)
				End If
			Next
			toReturn._state = _state
			toReturn._isDirty = _isDirty
			Return toReturn
		End Function

		''' <summary>Places a copy of the field at the index, named alias in the resultset, read from the table
		''' (or derived table) known in the query as entityAlias, with the aggregate function applied.</summary>
		Public Sub DefineField(fieldToDefine As IEntityField, fieldIndex As Integer, [alias] As String, entityAlias As String, aggregateFunctionToApply As AggregateFunction) Implements IEntityFields.DefineField
			Dim field As IEntityField = DirectCast(fieldToDefine.Clone(), IEntityField)
			If Not String.IsNullOrEmpty([alias]) Then
				field.Alias = [alias]
			End If
			field.ObjectAlias = entityAlias
			field.AggregateFunctionToApply = aggregateFunctionToApply
			_fields(fieldIndex) = field
		End Sub

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _fields.GetEnumerator()
		End Function
	End Class

	''' <summary>Holds the field infos of every element (entity or typed view) and builds field sets from them.</summary>
	Public MustInherit Class FieldInfoProviderBase
		Implements IFieldInfoProvider

		Private _infosPerElement As Dictionary(Of String, List(Of IFieldInfo))
		Private _indexesPerElement As Dictionary(Of String, Dictionary(Of String, Integer))

		Protected Sub New()
			InitClass(0)
		End Sub

		Protected Sub InitClass(amountOfElements As Integer)
			_infosPerElement = New Dictionary(Of String, List(Of IFieldInfo))(amountOfElements)
			_indexesPerElement = New Dictionary(Of String, Dictionary(Of String, Integer))(amountOfElements)
		End Sub

		Protected Sub AddElementFieldInfo(elementName As String, elementFieldName As String, dataType As Type, isPrimaryKey As Boolean, isForeignKey As Boolean, isReadOnly As Boolean, isNullable As Boolean, fieldIndex As Integer, maxLength As Integer, scale As Integer, precision As Integer)
			Dim infos As List(Of IFieldInfo) = Nothing
			If Not _infosPerElement.TryGetValue(elementName, infos) Then
				infos = New List(Of IFieldInfo)()
				_infosPerElement.Add(elementName, infos)
			End If
			While infos.Count <= fieldIndex
				infos.Add(Nothing)
			End While
			' The maxLength, scale and precision arguments are ignored here, so this stub's field
			' infos carry no length, scale or precision, unlike the library's field info, which
			' keeps them.
			infos(fieldIndex) = New FieldInfo(elementName, elementFieldName, dataType, isPrimaryKey, isForeignKey, isReadOnly, isNullable, fieldIndex)
		End Sub

		''' <summary>Builds the name-to-index lookup of each element from the infos added so far.</summary>
		Protected Sub ConstructElementFieldStructures(inheritanceInfoProviderToUse As IInheritanceInfoProvider)
			_indexesPerElement.Clear()
			For Each pair As KeyValuePair(Of String, List(Of IFieldInfo)) In _infosPerElement
				Dim indexes As New Dictionary(Of String, Integer)(pair.Value.Count)
				For Each info As IFieldInfo In pair.Value
					If info IsNot Nothing Then
						indexes(info.Name) = info.FieldIndex
					End If
				Next
				_indexesPerElement.Add(pair.Key, indexes)
			Next
		End Sub

		Public Function GetEntityFields(inheritanceInfoProvider As IInheritanceInfoProvider, persistenceInfoProvider As IPersistenceInfoProvider, entityName As String) As IEntityFields Implements IFieldInfoProvider.GetEntityFields
			Dim fieldsArray As IEntityFieldCore() = GetEntityFieldsArray(entityName, persistenceInfoProvider)
			If fieldsArray Is Nothing Then
				Return Nothing
			End If
			Dim toReturn As New EntityFields(fieldsArray.Length, inheritanceInfoProvider, GetFieldIndexes(entityName))
			For i As Integer = 0 To fieldsArray.Length - 1
				toReturn(i) = DirectCast(fieldsArray(i), IEntityField)
			Next
			Return toReturn
		End Function

		Public Function GetEntityFieldsArray(entityName As String, persistenceInfoProvider As IPersistenceInfoProvider) As IEntityFieldCore() Implements IFieldInfoProvider.GetEntityFieldsArray
			Dim infos As List(Of IFieldInfo) = Nothing
			If Not _infosPerElement.TryGetValue(entityName, infos) Then
				Return Nothing
			End If
			Dim toReturn(infos.Count - 1) As IEntityFieldCore
			For i As Integer = 0 To infos.Count - 1
				Dim persistenceInfo As IFieldPersistenceInfo = Nothing
				If persistenceInfoProvider IsNot Nothing Then
					persistenceInfo = persistenceInfoProvider.GetFieldPersistenceInfo(entityName, infos(i).Name)
				End If
				toReturn(i) = New EntityField(infos(i), persistenceInfo)
			Next
			Return toReturn
		End Function

		''' <summary>Field name to field index of the element; Nothing for an unknown element.</summary>
		Public Function GetFieldIndexes(elementName As String) As Dictionary(Of String, Integer) Implements IFieldInfoProvider.GetFieldIndexes
			Dim toReturn As Dictionary(Of String, Integer) = Nothing
			_indexesPerElement.TryGetValue(elementName, toReturn)
			Return toReturn
		End Function

		Public Function GetFieldInfo(elementName As String, elementFieldName As String) As IFieldInfo Implements IFieldInfoProvider.GetFieldInfo
			Dim infos As List(Of IFieldInfo) = Nothing
			If _infosPerElement.TryGetValue(elementName, infos) Then
				For Each info As IFieldInfo In infos
					If info IsNot Nothing AndAlso info.Name = elementFieldName Then
						Return info
					End If
				Next
			End If
			Return Nothing
		End Function

		Public Function GetFieldInfo(elementName As String, fieldIndex As Integer) As IFieldInfo Implements IFieldInfoProvider.GetFieldInfo
			Dim infos As List(Of IFieldInfo) = Nothing
			If _infosPerElement.TryGetValue(elementName, infos) AndAlso fieldIndex >= 0 AndAlso fieldIndex < infos.Count Then
				Return infos(fieldIndex)
			End If
			Return Nothing
		End Function
	End Class

	''' <summary>Maps each element (entity or typed view) to its table or view, and each field to its column.</summary>
	Public MustInherit Class PersistenceInfoProviderBase
		Implements IPersistenceInfoProvider

		Private _targetPerElement As Dictionary(Of String, String)
		Private _mappingsPerElement As Dictionary(Of String, Dictionary(Of String, IFieldPersistenceInfo))

		Protected Sub New()
			InitClass(0)
		End Sub

		Protected Sub InitClass(amountOfElements As Integer)
			_targetPerElement = New Dictionary(Of String, String)(amountOfElements)
			_mappingsPerElement = New Dictionary(Of String, Dictionary(Of String, IFieldPersistenceInfo))(amountOfElements)
		End Sub

		''' <summary>Maps the element onto the table/view elementTargetName. Catalog and schema are not used by the
		''' Access engine: a database file holds one catalog and no schemas.</summary>
		Protected Sub AddElementMapping(elementName As String, catalogName As String, schemaName As String, elementTargetName As String, amountOfFields As Integer)
			_targetPerElement(elementName) = elementTargetName
			If Not _mappingsPerElement.ContainsKey(elementName) Then
				_mappingsPerElement.Add(elementName, New Dictionary(Of String, IFieldPersistenceInfo)(amountOfFields))
			End If
		End Sub

		Protected Sub AddElementFieldMapping(elementName As String, elementFieldName As String, sourceColumnName As String, isSourceColumnNullable As Boolean, sourceColumnDbType As Integer, sourceColumnMaxLength As Integer, sourceColumnScale As Integer, sourceColumnPrecision As Integer, isIdentity As Boolean, identityValueSequenceName As String, typeConverterToUse As Object, actualDotNetType As Type, fieldIndex As Integer)
			Dim mappings As Dictionary(Of String, IFieldPersistenceInfo) = Nothing
			If Not _mappingsPerElement.TryGetValue(elementName, mappings) Then
				mappings = New Dictionary(Of String, IFieldPersistenceInfo)()
				_mappingsPerElement.Add(elementName, mappings)
			End If
			Dim target As String = Nothing
			If Not _targetPerElement.TryGetValue(elementName, target) Then
				target = elementName
			End If
			' Only the target name, the column name and the identity flag are kept. The column's
			' nullability, database type, length, scale, precision, the sequence name, the type
			' converter and the .NET type are dropped, unlike the library's field persistence
			' info, which carries them.
			mappings(elementFieldName) = New FieldPersistenceInfo(target, sourceColumnName, isIdentity)
		End Sub

		''' <summary>The mapping of the field; Nothing when the element or field is not mapped.</summary>
		Public Function GetFieldPersistenceInfo(elementName As String, fieldName As String) As IFieldPersistenceInfo Implements IPersistenceInfoProvider.GetFieldPersistenceInfo
			Dim mappings As Dictionary(Of String, IFieldPersistenceInfo) = Nothing
			Dim toReturn As IFieldPersistenceInfo = Nothing
			If _mappingsPerElement.TryGetValue(elementName, mappings) Then
				mappings.TryGetValue(fieldName, toReturn)
			End If
			Return toReturn
		End Function
	End Class

	''' <summary>Inheritance facts of an entity in a hierarchy (the generated layer has none).</summary>
	<Serializable()>
	Public Class InheritanceInfo
	End Class

	''' <summary>Inheritance information of the entities. The generated layer has no entity hierarchies
	''' (every DAO passes InheritanceHierarchyType.None), so every entity stands alone: no inheritance info,
	''' no hierarchy relations, and no subtype factory (callers then use their own factory).</summary>
	Public MustInherit Class InheritanceInfoProviderBase
		Implements IInheritanceInfoProvider

		''' <summary>All fields of the entity with this name.</summary>
		Public MustOverride Function GetEntityFields(entityName As String) As IEntityFieldCore()

		''' <summary>Builds the store of hierarchy information: there are no hierarchies to register.</summary>
		Protected Sub BuildHierarchyInfoStore()
		End Sub

		Public Function GetEntityFactory(entityName As String, fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory Implements IInheritanceInfoProvider.GetEntityFactory
			Return Nothing
		End Function

		Public Function GetHierarchyRelations(entityName As String, objectAlias As String) As IRelationCollection Implements IInheritanceInfoProvider.GetHierarchyRelations
			Return New RelationCollection()
		End Function

		Public Function GetInheritanceInfo(forEntityName As String) As InheritanceInfo Implements IInheritanceInfoProvider.GetInheritanceInfo
			Return Nothing
		End Function

		Public Function GetInheritanceInfo(forEntityName As String, lookForSubtypes As Boolean) As InheritanceInfo Implements IInheritanceInfoProvider.GetInheritanceInfo
			Return Nothing
		End Function
	End Class

End Namespace
