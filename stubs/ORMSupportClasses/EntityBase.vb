' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the base class of every generated entity (field values and change tracking, save/delete/refetch,
' validation, transactions, the sync of related entities and foreign keys, serialization).
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Base class of the generated entities. The generated code supplies the entity specifics
	''' (fields, DAO, factory, relations, related members) through the Overridable members.</summary>
	<Serializable()>
	Public MustInherit Class EntityBase
		Implements IEntity, ISerializable

#Region "Members"
		Private _fields As IEntityFields
		Private _isNew As Boolean
		Private _isDirty As Boolean
		Private _markedForDeletion As Boolean
		Private _validator As IValidator
		Private _transaction As ITransaction
		Private _activeContext As Context
		Private _isSerializing As Boolean
		Private _isDeserializing As Boolean
		' Field data read by the deserialization constructor, applied by FixupDeserialization.
		Private _serializedCurrentValues As Object()
		Private _serializedDbValues As Object()
		Private _serializedChangedFlags As Boolean()
		Private _serializedFieldsState As EntityState
		Private _serializedFieldsDirty As Boolean
		' State before the first save/delete inside the current transaction, put back on rollback.
		Private _stateBeforeTransaction As IEntityFields
		Private _isNewBeforeTransaction, _isDirtyBeforeTransaction, _markedForDeletionBeforeTransaction As Boolean
		' Related entities whose sync is being removed right now (guards the call chains back into this entity).
		Private _desetupInProgress As List(Of Object)
		' Relation used to sync each related entity set up through PerformSetupSyncRelatedEntity.
		Private _syncRelations As Dictionary(Of Object, IEntityRelation)

		Private Const SerializationPrefix As String = "EntityBase."
#End Region

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
		''' <summary>Raised after this entity was saved successfully.</summary>
		Public Event AfterSave As EventHandler Implements IEntity.AfterSave

		Protected Sub New()
		End Sub

		''' <summary>Restores the base state written by GetObjectData. The fields themselves are rebuilt by
		''' FixupDeserialization, which the generated constructor calls at its end.</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			_isDeserializing = True
			_isNew = info.GetBoolean(SerializationPrefix & "IsNew")
			_isDirty = info.GetBoolean(SerializationPrefix & "IsDirty")
			_markedForDeletion = info.GetBoolean(SerializationPrefix & "MarkedForDeletion")
			_validator = CType(info.GetValue(SerializationPrefix & "Validator", GetType(IValidator)), IValidator)
			_serializedCurrentValues = CType(info.GetValue(SerializationPrefix & "CurrentValues", GetType(Object())), Object())
			_serializedDbValues = CType(info.GetValue(SerializationPrefix & "DbValues", GetType(Object())), Object())
			_serializedChangedFlags = CType(info.GetValue(SerializationPrefix & "ChangedFlags", GetType(Boolean())), Boolean())
			_serializedFieldsState = CType(info.GetInt32(SerializationPrefix & "FieldsState"), EntityState)
			_serializedFieldsDirty = info.GetBoolean(SerializationPrefix & "FieldsDirty")
		End Sub

#Region "Serialization"
		''' <summary>Writes the base state: the field values (current, as read from the database, changed flags),
		''' the fields' state, IsNew, IsDirty, MarkedForDeletion and the validator when it is serializable.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
			info.AddValue(SerializationPrefix & "IsNew", _isNew)
			info.AddValue(SerializationPrefix & "IsDirty", _isDirty)
			info.AddValue(SerializationPrefix & "MarkedForDeletion", _markedForDeletion)
			Dim validatorToSerialize As IValidator = Nothing
			If _validator IsNot Nothing AndAlso _validator.GetType().IsSerializable Then
				validatorToSerialize = _validator
			End If
			info.AddValue(SerializationPrefix & "Validator", validatorToSerialize, GetType(IValidator))
			Dim currentValues As Object() = Nothing
			Dim dbValues As Object() = Nothing
			Dim changedFlags As Boolean() = Nothing
			Dim state As EntityState = EntityState.New
			Dim fieldsDirty As Boolean = False
			If _fields IsNot Nothing Then
				ReDim currentValues(_fields.Count - 1)
				ReDim dbValues(_fields.Count - 1)
				ReDim changedFlags(_fields.Count - 1)
				For i As Integer = 0 To _fields.Count - 1
					Dim field As IEntityField = _fields(i)
					If field IsNot Nothing Then
						currentValues(i) = field.CurrentValue
						dbValues(i) = field.DbValue
						changedFlags(i) = field.IsChanged
					End If
				Next
				state = _fields.State
				fieldsDirty = _fields.IsDirty
			End If
			info.AddValue(SerializationPrefix & "CurrentValues", currentValues, GetType(Object()))
			info.AddValue(SerializationPrefix & "DbValues", dbValues, GetType(Object()))
			info.AddValue(SerializationPrefix & "ChangedFlags", changedFlags, GetType(Boolean()))
			info.AddValue(SerializationPrefix & "FieldsState", CInt(state))
			info.AddValue(SerializationPrefix & "FieldsDirty", fieldsDirty)
		End Sub

		''' <summary>Rebuilds the fields of this entity from the providers (by LLBLGenProEntityName) and puts the
		''' deserialized values back into them. Ends the deserialization of this entity.</summary>
		Protected Sub FixupDeserialization(fieldInfoProvider As IFieldInfoProvider, persistenceInfoProvider As IPersistenceInfoProvider)
			If _serializedCurrentValues IsNot Nothing Then
				Dim fields As IEntityFields = fieldInfoProvider.GetEntityFields(GetInheritanceInfoProvider(), persistenceInfoProvider, LLBLGenProEntityName)
				For i As Integer = 0 To Math.Min(fields.Count, _serializedCurrentValues.Length) - 1
					Dim field As IEntityField = fields(i)
					field.ForcedDbValueWrite(_serializedDbValues(i))
					field.ForcedCurrentValueWrite(_serializedCurrentValues(i))
					field.IsChanged = _serializedChangedFlags(i)
				Next
				fields.State = _serializedFieldsState
				fields.IsDirty = _serializedFieldsDirty
				_fields = fields
			End If
			_serializedCurrentValues = Nothing
			_serializedDbValues = Nothing
			_serializedChangedFlags = Nothing
			_isDeserializing = False
		End Sub

		<OnSerializing()>
		Private Sub OnSerializingEntity(context As StreamingContext)
			_isSerializing = True
		End Sub

		<OnSerialized()>
		Private Sub OnSerializedEntity(context As StreamingContext)
			_isSerializing = False
		End Sub
#End Region

#Region "Field values"
		''' <summary>The value of the field; when it is null and returnDefaultIfNull is set, the default value of
		''' the field's type (CreateTypeDefaultValueProvider).</summary>
		Protected Function GetValue(fieldIndex As Integer, returnDefaultIfNull As Boolean) As Object
			Dim field As IEntityField = _fields(fieldIndex)
			Dim value As Object = field.CurrentValue
			If value Is Nothing AndAlso returnDefaultIfNull Then
				Dim defaultValueProvider As ITypeDefaultValue = CreateTypeDefaultValueProvider()
				If defaultValueProvider IsNot Nothing Then
					value = defaultValueProvider.DefaultValue(field.DataType)
				End If
			End If
			Return value
		End Function

		''' <summary>Sets the field's value and marks the field and the entity changed; raises PropertyChanged. A
		''' changed foreign key field detaches the related entity (PerformDesyncSetupFKFieldChange). Returns False
		''' when the value equals the current value (nothing changes).</summary>
		Protected Function SetValue(fieldIndex As Integer, value As Object, performValidation As Boolean) As Boolean
			Return SetFieldValue(fieldIndex, value, True)
		End Function

		Private Function SetFieldValue(fieldIndex As Integer, value As Object, desyncForeignKey As Boolean) As Boolean
			Dim field As IEntityField = _fields(fieldIndex)
			If ValuesAreEqual(field.CurrentValue, value) Then
				Return False
			End If
			field.CurrentValue = value
			field.IsChanged = True
			_fields.IsDirty = True
			_isDirty = True
			If desyncForeignKey AndAlso field.IsForeignKey Then
				PerformDesyncSetupFKFieldChange(fieldIndex)
			End If
			OnPropertyChanged(field.Name)
			Return True
		End Function

		''' <summary>True when the field's current value is null.</summary>
		Protected Function CheckIfCurrentFieldValueIsNull(fieldIndex As Integer) As Boolean
			Return _fields(fieldIndex).CurrentValue Is Nothing
		End Function

		Private Sub OnPropertyChanged(propertyName As String)
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End Sub

		Private Shared Function ValuesAreEqual(a As Object, b As Object) As Boolean
			If a Is Nothing OrElse b Is Nothing Then
				Return a Is Nothing AndAlso b Is Nothing
			End If
			Dim bytesA As Byte() = TryCast(a, Byte())
			Dim bytesB As Byte() = TryCast(b, Byte())
			If bytesA IsNot Nothing AndAlso bytesB IsNot Nothing Then
				Return CType(bytesA, IStructuralEquatable).Equals(bytesB, StructuralComparisons.StructuralEqualityComparer)
			End If
			Return a.Equals(b)
		End Function

		''' <summary>Index in fields of the field named like fieldToFind (its FieldIndex when that matches); -1 if none.</summary>
		Private Shared Function FindFieldIndex(fields As IEntityFields, fieldToFind As IEntityFieldCore) As Integer
			If fields Is Nothing OrElse fieldToFind Is Nothing Then
				Return -1
			End If
			Dim index As Integer = fieldToFind.FieldIndex
			If index >= 0 AndAlso index < fields.Count AndAlso fields(index) IsNot Nothing AndAlso fields(index).Name = fieldToFind.Name Then
				Return index
			End If
			For i As Integer = 0 To fields.Count - 1
				If fields(i) IsNot Nothing AndAlso fields(i).Name = fieldToFind.Name Then
					Return i
				End If
			Next
			Return -1
		End Function
#End Region

#Region "Related entities"
		''' <summary>Sets up the sync with a related entity: forwards its PropertyChanged to handler, listens to its
		''' AfterSave, and copies the primary key values of the primary key side into the foreign key fields.</summary>
		Protected Sub PerformSetupSyncRelatedEntity(relatedEntity As IEntity, handler As PropertyChangedEventHandler, fieldName As String, relation As IEntityRelation, signalRelatedEntity As Boolean, alreadyFetched As Boolean)
			PerformSetupSyncRelatedEntity(relatedEntity, handler, fieldName, relation, signalRelatedEntity, alreadyFetched, Nothing)
		End Sub

		Protected Sub PerformSetupSyncRelatedEntity(relatedEntity As IEntity, handler As PropertyChangedEventHandler, fieldName As String, relation As IEntityRelation, signalRelatedEntity As Boolean, alreadyFetched As Boolean, forfFieldNames As String())
			If relatedEntity Is Nothing Then
				Return
			End If
			If handler IsNot Nothing Then
				AddHandler relatedEntity.PropertyChanged, handler
			End If
			AddHandler relatedEntity.AfterSave, AddressOf OnEntityAfterSave
			If relation IsNot Nothing Then
				SyncRelations(relatedEntity) = relation
				SyncForeignKeyFields(relatedEntity, relation)
			End If
		End Sub

		''' <summary>Removes the sync with a related entity: unhooks the handlers, optionally tells the related
		''' entity to drop this one (UnsetRelatedEntity) and optionally sets the foreign key fields to null.</summary>
		Protected Sub PerformDesetupSyncRelatedEntity(relatedEntity As IEntity, handler As PropertyChangedEventHandler, fieldName As String, relation As IEntityRelation, signalRelatedEntity As Boolean, signalRelatedEntityManyToOne As Boolean, fieldNameOnRelatedEntity As String, resetFKFields As Boolean, fkFieldIndexes As Integer())
			If relatedEntity Is Nothing OrElse DesetupInProgress.Contains(relatedEntity) Then
				' Nothing set up, or this call comes back from the related entity while the sync is being removed.
				Return
			End If
			DesetupInProgress.Add(relatedEntity)
			Try
				If handler IsNot Nothing Then
					RemoveHandler relatedEntity.PropertyChanged, handler
				End If
				RemoveHandler relatedEntity.AfterSave, AddressOf OnEntityAfterSave
				SyncRelations.Remove(relatedEntity)
				If signalRelatedEntity AndAlso signalRelatedEntityManyToOne Then
					relatedEntity.UnsetRelatedEntity(Me, fieldNameOnRelatedEntity, False)
				End If
				If resetFKFields AndAlso fkFieldIndexes IsNot Nothing AndAlso _fields IsNot Nothing Then
					For Each fkFieldIndex As Integer In fkFieldIndexes
						SetFieldValue(fkFieldIndex, Nothing, False)
					Next
				End If
			Finally
				DesetupInProgress.Remove(relatedEntity)
			End Try
		End Sub

		''' <summary>Removes entityToRemove from the collection (which tells the entity through UnsetRelatedEntity).
		''' Without signalRelatedEntityManyToOne the removed entity keeps its foreign key values.</summary>
		Protected Sub PerformRelatedEntityRemoval(collectionToRemoveFrom As IEntityCollection, entityToRemove As IEntity, signalRelatedEntityManyToOne As Boolean)
			If collectionToRemoveFrom Is Nothing OrElse entityToRemove Is Nothing Then
				Return
			End If
			Dim removedEntity As EntityBase = TryCast(entityToRemove, EntityBase)
			Dim quiet As Boolean = Not signalRelatedEntityManyToOne AndAlso removedEntity IsNot Nothing
			If quiet Then
				removedEntity.DesetupInProgress.Add(Me)
			End If
			Try
				collectionToRemoveFrom.Remove(entityToRemove)
			Finally
				If quiet Then
					removedEntity.DesetupInProgress.Remove(Me)
				End If
			End Try
		End Sub

		''' <summary>Handler of the AfterSave event of a related entity: copies its (possibly new) primary key
		''' values into this entity's foreign key fields. A recursive save relies on it.</summary>
		Protected Overridable Sub OnEntityAfterSave(sender As Object, e As EventArgs)
			Dim relatedEntity As IEntity = TryCast(sender, IEntity)
			If relatedEntity Is Nothing OrElse _fields Is Nothing Then
				Return
			End If
			Dim relation As IEntityRelation = FindRelationTo(relatedEntity)
			If relation IsNot Nothing Then
				SyncForeignKeyFields(relatedEntity, relation)
			End If
		End Sub

		''' <summary>Called when a foreign key field changed through SetValue. The generated code detaches the
		''' related entity the field points to; the base has nothing to detach.</summary>
		Protected Overridable Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
		End Sub

		''' <summary>Copies the primary key values of the primary key side of relation into the foreign key fields
		''' of the other side (this entity or relatedEntity). Null key values (an unsaved identity) are not copied.</summary>
		Private Sub SyncForeignKeyFields(relatedEntity As IEntity, relation As IEntityRelation)
			Dim thisIsFkSide As Boolean = Not relation.StartEntityIsPkSide
			Dim fkSide As EntityBase = TryCast(If(thisIsFkSide, Me, relatedEntity), EntityBase)
			Dim pkSide As IEntity = If(thisIsFkSide, relatedEntity, CType(Me, IEntity))
			If fkSide Is Nothing OrElse fkSide._fields Is Nothing OrElse pkSide.Fields Is Nothing Then
				Return
			End If
			For i As Integer = 0 To relation.AmountFields - 1
				Dim pkIndex As Integer = FindFieldIndex(pkSide.Fields, relation.GetPKEntityFieldCore(i))
				Dim fkIndex As Integer = FindFieldIndex(fkSide._fields, relation.GetFKEntityFieldCore(i))
				If pkIndex < 0 OrElse fkIndex < 0 Then
					Continue For
				End If
				Dim value As Object = pkSide.Fields(pkIndex).CurrentValue
				If value IsNot Nothing Then
					fkSide.SetFieldValue(fkIndex, ConvertToFieldType(value, fkSide._fields(fkIndex).DataType), False)
				End If
			Next
		End Sub

		Private Shared Function ConvertToFieldType(value As Object, fieldType As Type) As Object
			If fieldType Is Nothing OrElse fieldType.IsInstanceOfType(value) OrElse Not TypeOf value Is IConvertible Then
				Return value
			End If
			Dim targetType As Type = If(Nullable.GetUnderlyingType(fieldType), fieldType)
			Return Convert.ChangeType(value, targetType, Globalization.CultureInfo.InvariantCulture)
		End Function

		''' <summary>The relation over which relatedEntity is synced with this entity: the one recorded at setup, else
		''' the relation whose mapped field holds relatedEntity (GetRelatedData), e.g. after deserialization.</summary>
		Private Function FindRelationTo(relatedEntity As IEntity) As IEntityRelation
			Dim relation As IEntityRelation = Nothing
			If SyncRelations.TryGetValue(relatedEntity, relation) Then
				Return relation
			End If
			Dim relatedData As Dictionary(Of String, Object) = GetRelatedData()
			Dim allRelations As List(Of IEntityRelation) = GetAllRelations()
			If relatedData Is Nothing OrElse allRelations Is Nothing Then
				Return Nothing
			End If
			For Each candidate As IEntityRelation In allRelations
				Dim member As Object = Nothing
				If candidate.MappedFieldName IsNot Nothing AndAlso relatedData.TryGetValue(candidate.MappedFieldName, member) AndAlso member Is relatedEntity Then
					Return candidate
				End If
			Next
			Return Nothing
		End Function

		Private ReadOnly Property DesetupInProgress As List(Of Object)
			Get
				If _desetupInProgress Is Nothing Then
					_desetupInProgress = New List(Of Object)()
				End If
				Return _desetupInProgress
			End Get
		End Property

		Private ReadOnly Property SyncRelations As Dictionary(Of Object, IEntityRelation)
			Get
				If _syncRelations Is Nothing Then
					_syncRelations = New Dictionary(Of Object, IEntityRelation)(ReferenceEqualityComparer.Instance)
				End If
				Return _syncRelations
			End Get
		End Property

		''' <summary>True unless a foreign key field of this entity in relation (or, on the primary key side, a key
		''' field) is null, or the entity is being (de)serialized or in design mode.</summary>
		Protected Function CheckIfLazyLoadingShouldOccur(relation As IEntityRelation) As Boolean
			If relation Is Nothing OrElse _fields Is Nothing OrElse IsSerializing OrElse IsDeserializing OrElse InDesignMode Then
				Return False
			End If
			For i As Integer = 0 To relation.AmountFields - 1
				Dim ownField As IEntityFieldCore = If(relation.StartEntityIsPkSide, relation.GetPKEntityFieldCore(i), relation.GetFKEntityFieldCore(i))
				Dim index As Integer = FindFieldIndex(_fields, ownField)
				If index < 0 OrElse _fields(index).CurrentValue Is Nothing Then
					Return False
				End If
			Next
			Return True
		End Function

		''' <summary>Sets relatedEntity as the related entity of the member fieldName (generated code).</summary>
		Public Overridable Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String) Implements IEntity.SetRelatedEntity
		End Sub

		''' <summary>Sets the member propertyName to entity, or adds entity to that collection (generated code).</summary>
		Public Overridable Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity) Implements IEntity.SetRelatedEntityProperty
		End Sub

		''' <summary>Removes relatedEntity from the member fieldName, telling the other side too.</summary>
		Public Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String) Implements IEntity.UnsetRelatedEntity
			UnsetRelatedEntity(relatedEntity, fieldName, True)
		End Sub

		Public Overridable Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean) Implements IEntity.UnsetRelatedEntity
		End Sub

		''' <summary>Entities this entity refers to (generated code).</summary>
		Public Overridable Function GetDependingRelatedEntities() As List(Of IEntity) Implements IEntity.GetDependingRelatedEntities
			Return New List(Of IEntity)()
		End Function

		''' <summary>Related single entities (generated code; in this code base the primary key side entities this
		''' entity refers to).</summary>
		Public Overridable Function GetDependentRelatedEntities() As List(Of IEntity) Implements IEntity.GetDependentRelatedEntities
			Return New List(Of IEntity)()
		End Function

		''' <summary>The 1:n collections of this entity (generated code).</summary>
		Public Overridable Function GetMemberEntityCollections() As List(Of IEntityCollection) Implements IEntity.GetMemberEntityCollections
			Return New List(Of IEntityCollection)()
		End Function

		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Return New List(Of IEntityRelation)()
		End Function

		Public Overridable Function GetRelatedData() As Dictionary(Of String, Object)
			Return New Dictionary(Of String, Object)()
		End Function

		Public Overridable Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return New RelationCollection()
		End Function
#End Region

#Region "Save, delete, refetch"
		Public Function Save() As Boolean Implements IEntity.Save
			Return Save(Nothing, False)
		End Function

		Public Function Save(recurse As Boolean) As Boolean Implements IEntity.Save
			Return Save(Nothing, recurse)
		End Function

		''' <summary>Saves the entity: validates it, then inserts it when new or updates its changed fields (with the
		''' restriction, if given) when dirty. Recursive: first the related entities this entity refers to, then this
		''' one, then the entities of its collections (whose foreign keys follow through AfterSave), all in one
		''' transaction (this entity's, or a new one committed at the end and rolled back on failure).</summary>
		Public Overridable Function Save(updateRestriction As IPredicate, recurse As Boolean) As Boolean Implements IEntity.Save
			If Not recurse Then
				Return SaveThis(updateRestriction)
			End If
			Dim transactionToUse As ITransaction = _transaction
			Dim ownTransaction As Boolean = (transactionToUse Is Nothing)
			If ownTransaction Then
				transactionToUse = CreateTransaction(IsolationLevel.ReadCommitted, "RecursiveSave")
			End If
			Try
				Dim succeeded As Boolean = SaveGraph(Me, updateRestriction, transactionToUse, New HashSet(Of Object)(ReferenceEqualityComparer.Instance))
				If ownTransaction AndAlso transactionToUse IsNot Nothing Then
					If succeeded Then
						transactionToUse.Commit()
					Else
						transactionToUse.Rollback()
					End If
				End If
				Return succeeded
			Catch
				If ownTransaction AndAlso transactionToUse IsNot Nothing Then
					transactionToUse.Rollback()
				End If
				Throw
			Finally
				If ownTransaction AndAlso transactionToUse IsNot Nothing Then
					transactionToUse.Dispose()
				End If
			End Try
		End Function

		Private Shared Function SaveGraph(entity As IEntity, updateRestriction As IPredicate, transactionToUse As ITransaction, visited As HashSet(Of Object)) As Boolean
			If entity Is Nothing OrElse Not visited.Add(entity) Then
				Return True
			End If
			Dim referenced As New List(Of IEntity)(entity.GetDependingRelatedEntities())
			referenced.AddRange(entity.GetDependentRelatedEntities())
			For Each relatedEntity As IEntity In referenced
				If Not SaveGraph(relatedEntity, Nothing, transactionToUse, visited) Then
					Return False
				End If
			Next
			If transactionToUse IsNot Nothing AndAlso Not entity.ParticipatesInTransaction Then
				transactionToUse.Add(entity)
			End If
			If Not entity.Save(updateRestriction, False) Then
				Return False
			End If
			For Each collection As IEntityCollection In entity.GetMemberEntityCollections()
				If collection Is Nothing Then
					Continue For
				End If
				For Each member As IEntity In New List(Of IEntity)(collection.Cast(Of IEntity)())
					If Not SaveGraph(member, Nothing, transactionToUse, visited) Then
						Return False
					End If
				Next
			Next
			Return True
		End Function

		Private Function SaveThis(updateRestriction As IPredicate) As Boolean
			If Not (_isDirty OrElse (_fields IsNot Nothing AndAlso _fields.IsDirty)) Then
				Return True
			End If
			If _validator IsNot Nothing Then
				_validator.ValidateEntityBeforeSave(Me)
			End If
			RememberStateForTransaction()
			Dim succeeded As Boolean
			If _isNew Then
				succeeded = InsertEntity()
			ElseIf updateRestriction Is Nothing Then
				succeeded = UpdateEntity()
			Else
				succeeded = UpdateEntity(updateRestriction)
			End If
			If succeeded Then
				_isNew = False
				_isDirty = False
				RaiseEvent AfterSave(Me, EventArgs.Empty)
			End If
			Return succeeded
		End Function

		Public Function Delete() As Boolean Implements IEntity.Delete
			Return Delete(Nothing)
		End Function

		''' <summary>Deletes the entity's row (by primary key, with the restriction if given). A new entity has no row.</summary>
		Public Overridable Function Delete(deleteRestriction As IPredicate) As Boolean
			If _isNew OrElse _fields Is Nothing Then
				Return False
			End If
			RememberStateForTransaction()
			Dim dao As DaoBase = CType(CreateDAOInstance(), DaoBase)
			Dim succeeded As Boolean
			If deleteRestriction Is Nothing Then
				succeeded = dao.DeleteExisting(_fields, _transaction)
			Else
				' The row of this entity (its key as stored) and the restriction.
				Dim filter As IPredicateExpression = New PredicateExpression()
				For Each pkField As IEntityField In _fields.PrimaryKeyFields
					filter.Add(New FieldCompareValuePredicate(pkField, ComparisonOperator.Equal, If(pkField.DbValue, pkField.CurrentValue)))
				Next
				filter.Add(deleteRestriction)
				succeeded = dao.DeleteMulti(_transaction, filter) > 0
			End If
			If succeeded Then
				_markedForDeletion = True
				_fields.State = EntityState.Deleted
			End If
			Return succeeded
		End Function

		''' <summary>Fetches the entity again by its primary key values (the generated code overrides this).</summary>
		Public Overridable Function Refetch() As Boolean Implements IEntity.Refetch
			CreateDAOInstance().FetchExisting(Me, _transaction, Nothing, _activeContext, Nothing)
			Return _fields.State = EntityState.Fetched
		End Function

		Protected Overridable Function InsertEntity() As Boolean
			Return CType(CreateDAOInstance(), DaoBase).AddNew(_fields, _transaction)
		End Function

		Protected Overridable Function UpdateEntity() As Boolean
			Return CType(CreateDAOInstance(), DaoBase).UpdateExisting(_fields, _transaction)
		End Function

		Protected Overridable Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Return CType(CreateDAOInstance(), DaoBase).UpdateExisting(_fields, _transaction, updateRestriction)
		End Function
#End Region

#Region "Transactions"
		''' <summary>The transaction this entity takes part in (set by ITransaction.Add / Remove).</summary>
		Public Overridable Property Transaction As ITransaction Implements ITransactionalElement.Transaction
			Get
				Return _transaction
			End Get
			Set(value As ITransaction)
				If value IsNot _transaction Then
					_stateBeforeTransaction = Nothing
				End If
				_transaction = value
			End Set
		End Property

		Public ReadOnly Property ParticipatesInTransaction As Boolean Implements ITransactionalElement.ParticipatesInTransaction
			Get
				Return _transaction IsNot Nothing
			End Get
		End Property

		Public Overridable Sub TransactionCommit() Implements ITransactionalElement.TransactionCommit
			_stateBeforeTransaction = Nothing
		End Sub

		''' <summary>Puts back the state the entity had before its first save or delete in the rolled back
		''' transaction: an inserted entity is new again with its fields changed, so it can be saved again.</summary>
		Public Overridable Sub TransactionRollback() Implements ITransactionalElement.TransactionRollback
			If _stateBeforeTransaction Is Nothing OrElse _fields Is Nothing Then
				Return
			End If
			For i As Integer = 0 To Math.Min(_fields.Count, _stateBeforeTransaction.Count) - 1
				Dim saved As IEntityField = _stateBeforeTransaction(i)
				Dim field As IEntityField = _fields(i)
				field.ForcedDbValueWrite(saved.DbValue)
				field.ForcedCurrentValueWrite(saved.CurrentValue)
				field.IsChanged = saved.IsChanged
			Next
			_fields.State = _stateBeforeTransaction.State
			_fields.IsDirty = _stateBeforeTransaction.IsDirty
			_isNew = _isNewBeforeTransaction
			_isDirty = _isDirtyBeforeTransaction
			_markedForDeletion = _markedForDeletionBeforeTransaction
			_stateBeforeTransaction = Nothing
		End Sub

		Private Sub RememberStateForTransaction()
			If _transaction Is Nothing OrElse _stateBeforeTransaction IsNot Nothing OrElse _fields Is Nothing Then
				Return
			End If
			_stateBeforeTransaction = _fields.Clone()
			_isNewBeforeTransaction = _isNew
			_isDirtyBeforeTransaction = _isDirty
			_markedForDeletionBeforeTransaction = _markedForDeletion
		End Sub

		Protected Overridable Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			Return Nothing
		End Function
#End Region

#Region "Context"
		''' <summary>The context this entity was added to; setting it adds the entity and its related data to it.</summary>
		Public Overridable Property ActiveContext As Context Implements IEntity.ActiveContext
			Get
				Return _activeContext
			End Get
			Set(value As Context)
				If value Is _activeContext Then
					Return
				End If
				_activeContext = value
				If value IsNot Nothing Then
					value.Add(Me)
				End If
				AddInternalsToContext()
			End Set
		End Property

		''' <summary>Passes ActiveContext on to the related entities and collections (generated code).</summary>
		Protected Overridable Sub AddInternalsToContext()
		End Sub
#End Region

#Region "Generated-code hooks"
		Protected Overridable Function CreateDAOInstance() As IDao
			Return Nothing
		End Function

		Protected Overridable Function CreateEntityFactory() As IEntityFactory
			Return Nothing
		End Function

		Public Function GetEntityFactory() As IEntityFactory Implements IEntity.GetEntityFactory
			Return CreateEntityFactory()
		End Function

		Protected Overridable Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return Nothing
		End Function

		Protected Overridable Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return Nothing
		End Function

		Protected Overridable Sub PostReadXmlFixups()
		End Sub

		Protected Overridable Sub OnFetch()
		End Sub

		Protected Overridable Sub OnFetchComplete()
		End Sub

		Protected Overridable Sub OnInitializing()
		End Sub

		Protected Overridable Sub OnInitialized()
		End Sub

		Protected Overridable Sub OnInitClassMembersComplete()
		End Sub

		Protected Overridable Sub PerformDependencyInjection()
		End Sub
#End Region

#Region "Properties"
		Public Overridable Property Fields As IEntityFields Implements IEntity.Fields
			Get
				Return _fields
			End Get
			Set(value As IEntityFields)
				_fields = value
			End Set
		End Property

		Public Overridable Property IsNew As Boolean Implements IEntityCore.IsNew
			Get
				Return _isNew
			End Get
			Set(value As Boolean)
				_isNew = value
			End Set
		End Property

		Public Overridable Property IsDirty As Boolean Implements IEntityCore.IsDirty
			Get
				Return _isDirty
			End Get
			Set(value As Boolean)
				_isDirty = value
			End Set
		End Property

		Public Overridable Property Validator As IValidator Implements IEntityCore.Validator
			Get
				Return _validator
			End Get
			Set(value As IValidator)
				_validator = value
			End Set
		End Property

		''' <summary>True once the entity was deleted.</summary>
		Protected Property MarkedForDeletion As Boolean
			Get
				Return _markedForDeletion
			End Get
			Set(value As Boolean)
				_markedForDeletion = value
			End Set
		End Property

		Protected ReadOnly Property InDesignMode As Boolean
			Get
				Return False
			End Get
		End Property

		Protected ReadOnly Property IsSerializing As Boolean
			Get
				Return _isSerializing
			End Get
		End Property

		Protected ReadOnly Property IsDeserializing As Boolean
			Get
				Return _isDeserializing
			End Get
		End Property

		''' <summary>Name of the entity (its type name unless the generated code says otherwise).</summary>
		Public Overridable ReadOnly Property LLBLGenProEntityName As String Implements IEntityCore.LLBLGenProEntityName
			Get
				Return Me.GetType().Name
			End Get
		End Property

		''' <summary>EntityType value of the entity; -1 for a class the generated code gives none.</summary>
		Public Overridable ReadOnly Property LLBLGenProEntityTypeValue As Integer Implements IEntity.LLBLGenProEntityTypeValue
			Get
				Return -1
			End Get
		End Property

		Protected Overridable ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		Protected Overridable ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		Public Overridable ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return New Dictionary(Of String, String)()
			End Get
		End Property

		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Custom properties per field: an empty set for every field of this entity.</summary>
		Protected ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Dim toReturn As New Dictionary(Of String, Dictionary(Of String, String))()
				If _fields IsNot Nothing Then
					For i As Integer = 0 To _fields.Count - 1
						If _fields(i) IsNot Nothing AndAlso Not toReturn.ContainsKey(_fields(i).Name) Then
							toReturn.Add(_fields(i).Name, New Dictionary(Of String, String)())
						End If
					Next
				End If
				Return toReturn
			End Get
		End Property
#End Region

	End Class

End Namespace
