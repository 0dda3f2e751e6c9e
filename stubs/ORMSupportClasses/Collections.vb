' Stands in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the list base and the entity collection base of the generated *Collection classes.
Imports System.Collections.Generic

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>A plain list of T, also usable as a non-generic IList (data binding, IEntityCollection).</summary>
	<Serializable()> _
	Public MustInherit Class CollectionCore(Of T)
		Implements IList(Of T), IList

		Private ReadOnly _items As New List(Of T)

		Protected Sub New()
		End Sub

		Public ReadOnly Property Count() As Integer Implements ICollection(Of T).Count, ICollection.Count
			Get
				Return _items.Count
			End Get
		End Property

		Default Public Property Item(index As Integer) As T Implements IList(Of T).Item
			Get
				Return _items(index)
			End Get
			Set(value As T)
				_items(index) = value
			End Set
		End Property

		''' <summary>Appends item and returns its index.</summary>
		Public Overridable Function Add(item As T) As Integer
			_items.Add(item)
			Return _items.Count - 1
		End Function

		''' <summary>Adds each element of c through Add.</summary>
		Public Sub AddRange(c As IEnumerable(Of T))
			For Each element As T In c
				Me.Add(element)
			Next
		End Sub

		Public Overridable Sub Insert(index As Integer, item As T) Implements IList(Of T).Insert
			_items.Insert(index, item)
		End Sub

		Public Overridable Function Remove(item As T) As Boolean Implements ICollection(Of T).Remove
			Return _items.Remove(item)
		End Function

		Public Overridable Sub RemoveAt(index As Integer) Implements IList(Of T).RemoveAt, IList.RemoveAt
			_items.RemoveAt(index)
		End Sub

		''' <summary>Empties the list.</summary>
		Public Overridable Sub Clear() Implements ICollection(Of T).Clear, IList.Clear
			_items.Clear()
		End Sub

		Public Function Contains(item As T) As Boolean Implements ICollection(Of T).Contains
			Return _items.Contains(item)
		End Function

		Public Function IndexOf(item As T) As Integer Implements IList(Of T).IndexOf
			Return _items.IndexOf(item)
		End Function

		Public Sub CopyTo(array() As T, arrayIndex As Integer) Implements ICollection(Of T).CopyTo
			_items.CopyTo(array, arrayIndex)
		End Sub

		Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
			Return _items.GetEnumerator()
		End Function

		Public ReadOnly Property IsReadOnly() As Boolean Implements ICollection(Of T).IsReadOnly, IList.IsReadOnly
			Get
				Return False
			End Get
		End Property

		Private Sub ICollectionOfT_Add(item As T) Implements ICollection(Of T).Add
			Me.Add(item)
		End Sub

		Private Function IList_Add(value As Object) As Integer Implements IList.Add
			Return Me.Add(CType(value, T))
		End Function

		Private Function IList_Contains(value As Object) As Boolean Implements IList.Contains
			Return TypeOf value Is T AndAlso Contains(CType(value, T))
		End Function

		Private Function IList_IndexOf(value As Object) As Integer Implements IList.IndexOf
			If TypeOf value Is T Then
				Return IndexOf(CType(value, T))
			End If
			Return -1
		End Function

		Private Sub IList_Insert(index As Integer, value As Object) Implements IList.Insert
			Me.Insert(index, CType(value, T))
		End Sub

		Private Sub IList_Remove(value As Object) Implements IList.Remove
			If TypeOf value Is T Then
				Me.Remove(CType(value, T))
			End If
		End Sub

		Private Property IList_Item(index As Integer) As Object Implements IList.Item
			Get
				Return Me(index)
			End Get
			Set(value As Object)
				Me(index) = CType(value, T)
			End Set
		End Property

		Private ReadOnly Property IList_IsFixedSize() As Boolean Implements IList.IsFixedSize
			Get
				Return False
			End Get
		End Property

		Private Sub ICollection_CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
			CType(_items, ICollection).CopyTo(array, index)
		End Sub

		Private ReadOnly Property ICollection_IsSynchronized() As Boolean Implements ICollection.IsSynchronized
			Get
				Return False
			End Get
		End Property

		Private ReadOnly Property ICollection_SyncRoot() As Object Implements ICollection.SyncRoot
			Get
				Return CType(_items, ICollection).SyncRoot
			End Get
		End Property

		Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return _items.GetEnumerator()
		End Function
	End Class

	''' <summary>What DaoBase needs from a collection it fills beyond IEntityCollection.</summary>
	Friend Interface IFetchTarget
		ReadOnly Property ContextToUse() As Context
	End Interface

	''' <summary>Base of the generated entity collections: a list of entities that fetches, counts, updates,
	''' deletes and saves through the DAO of its entity, optionally owned by a related entity.</summary>
	<Serializable()> _
	Public MustInherit Class EntityCollectionBase(Of TEntity As {Class, IEntity})
		Inherits CollectionCore(Of TEntity)
		Implements IEntityCollection, ISerializable, IDeserializationCallback, IFetchTarget

		Private _entityFactoryToUse As IEntityFactory
		Private _transaction As ITransaction
		Private _activeContext As Context
		Private _maxNumberOfItemsToReturn As Long
		Private _sortClauses As ISortExpression
		Private _suppressClearInGetMulti As Boolean
		Private _containingEntity As IEntity
		Private _containingEntityFieldName As String
		Private _deserializedItems As TEntity()

		Protected Sub New(entityFactoryToUse As IEntityFactory)
			_entityFactoryToUse = entityFactoryToUse
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			_entityFactoryToUse = CType(info.GetValue("_entityFactoryToUse", GetType(IEntityFactory)), IEntityFactory)
			_maxNumberOfItemsToReturn = info.GetInt64("_maxNumberOfItemsToReturn")
			_suppressClearInGetMulti = info.GetBoolean("_suppressClearInGetMulti")
			_containingEntity = CType(info.GetValue("_containingEntity", GetType(IEntity)), IEntity)
			_containingEntityFieldName = info.GetString("_containingEntityFieldName")
			_deserializedItems = CType(info.GetValue("_items", GetType(TEntity())), TEntity())
			AddDeserializedItems()
		End Sub

		''' <summary>Writes the factory, the settings, the owner and the held entities.</summary>
		Public Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
			info.AddValue("_entityFactoryToUse", _entityFactoryToUse)
			info.AddValue("_maxNumberOfItemsToReturn", _maxNumberOfItemsToReturn)
			info.AddValue("_suppressClearInGetMulti", _suppressClearInGetMulti)
			info.AddValue("_containingEntity", _containingEntity)
			info.AddValue("_containingEntityFieldName", _containingEntityFieldName)
			info.AddValue("_items", ToArray())
		End Sub

		Private Sub OnDeserialization(sender As Object) Implements IDeserializationCallback.OnDeserialization
			AddDeserializedItems()
			_deserializedItems = Nothing
		End Sub

		' Entities in the serialized graph may be completed only after this collection, so the
		' list is (re)checked once the whole graph is read.
		Private Sub AddDeserializedItems()
			If _deserializedItems Is Nothing Then
				Return
			End If
			For Each entity As TEntity In _deserializedItems
				If entity IsNot Nothing AndAlso Not Me.Contains(entity) Then
					MyBase.Add(entity)
				End If
			Next
		End Sub

#Region "Properties"
		''' <summary>Factory that creates the entities fetched into this collection.</summary>
		Public Property EntityFactoryToUse() As IEntityFactory Implements IEntityCollection.EntityFactoryToUse
			Get
				Return _entityFactoryToUse
			End Get
			Set(value As IEntityFactory)
				_entityFactoryToUse = value
			End Set
		End Property

		''' <summary>Context whose known instances replace fetched duplicates.</summary>
		Public Property ActiveContext() As Context
			Get
				Return _activeContext
			End Get
			Set(value As Context)
				_activeContext = value
			End Set
		End Property

		''' <summary>Limit used by the fetches that take none; 0 means no limit.</summary>
		Public Property MaxNumberOfItemsToReturn() As Long
			Get
				Return _maxNumberOfItemsToReturn
			End Get
			Set(value As Long)
				_maxNumberOfItemsToReturn = value
			End Set
		End Property

		''' <summary>Sort order used by the fetches that take none.</summary>
		Public Property SortClauses() As ISortExpression
			Get
				Return _sortClauses
			End Get
			Set(value As ISortExpression)
				_sortClauses = value
			End Set
		End Property

		''' <summary>When True, a fetch adds to the current contents (skipping entities already held) instead of replacing them.</summary>
		Public Property SuppressClearInGetMulti() As Boolean Implements IEntityCollection.SuppressClearInGetMulti
			Get
				Return _suppressClearInGetMulti
			End Get
			Set(value As Boolean)
				_suppressClearInGetMulti = value
			End Set
		End Property

		''' <summary>The transaction this collection's SQL runs in, if any.</summary>
		Public Property Transaction() As ITransaction Implements ITransactionalElement.Transaction
			Get
				Return _transaction
			End Get
			Set(value As ITransaction)
				_transaction = value
			End Set
		End Property

		Public ReadOnly Property ParticipatesInTransaction() As Boolean Implements ITransactionalElement.ParticipatesInTransaction
			Get
				Return _transaction IsNot Nothing
			End Get
		End Property

		Public Sub TransactionCommit() Implements ITransactionalElement.TransactionCommit
		End Sub

		Public Sub TransactionRollback() Implements ITransactionalElement.TransactionRollback
		End Sub
#End Region

#Region "List behaviour with the owning entity"
		''' <summary>Makes this the collection of fieldName on containingEntity: entities added get containingEntity
		''' as their related entity, entities removed lose it.</summary>
		Public Sub SetContainingEntityInfo(containingEntity As IEntity, fieldName As String)
			_containingEntity = containingEntity
			_containingEntityFieldName = fieldName
		End Sub

		''' <summary>Adds the entity unless it is already held; returns its index.</summary>
		Public Overrides Function Add(item As TEntity) As Integer
			Dim index As Integer = Me.IndexOf(item)
			If index >= 0 Then
				Return index
			End If
			index = MyBase.Add(item)
			If _containingEntity IsNot Nothing AndAlso item IsNot Nothing Then
				item.SetRelatedEntity(_containingEntity, _containingEntityFieldName)
			End If
			Return index
		End Function

		Public Overrides Sub Insert(index As Integer, item As TEntity)
			If Me.Contains(item) Then
				Return
			End If
			MyBase.Insert(index, item)
			If _containingEntity IsNot Nothing AndAlso item IsNot Nothing Then
				item.SetRelatedEntity(_containingEntity, _containingEntityFieldName)
			End If
		End Sub

		Public Overrides Function Remove(item As TEntity) As Boolean
			If Not MyBase.Remove(item) Then
				Return False
			End If
			If _containingEntity IsNot Nothing AndAlso item IsNot Nothing Then
				item.UnsetRelatedEntity(_containingEntity, _containingEntityFieldName, False)
			End If
			Return True
		End Function

		Public Overrides Sub RemoveAt(index As Integer)
			Me.Remove(Me(index))
		End Sub

		Private Function IEntityCollection_Add(entityToAdd As IEntity) As Integer Implements IEntityCollection.Add
			Return Me.Add(CType(entityToAdd, TEntity))
		End Function
#End Region

#Region "Fetch, count, bulk update and delete"
		''' <summary>Fetches the entities matching selectFilter, with the collection's limit and sort.</summary>
		Public Function GetMulti(selectFilter As IPredicate) As Boolean
			Return GetMulti(selectFilter, _maxNumberOfItemsToReturn, _sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Fetches the entities matching selectFilter over the joins in relations, with the collection's limit and sort.</summary>
		Public Function GetMulti(selectFilter As IPredicate, relations As IRelationCollection) As Boolean
			Return GetMulti(selectFilter, _maxNumberOfItemsToReturn, _sortClauses, relations, 0, 0)
		End Function

		''' <summary>Fetches at most maxNumberOfItemsToReturn entities matching selectFilter (0: no limit), in sortClauses order.</summary>
		Public Function GetMulti(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMulti(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Fetches the entities matching selectFilter. pageNumber is one-based; 0/0 fetches unpaged;
		''' maxNumberOfItemsToReturn 0 means no limit.</summary>
		Public Function GetMulti(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not _suppressClearInGetMulti Then
				Me.Clear()
			End If
			Return GetDao().GetMulti(_transaction, Me, maxNumberOfItemsToReturn, sortClauses, _entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fetches the entities matching selectFilter and the related entities prefetchPathToUse names.</summary>
		Public Function GetMulti(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not _suppressClearInGetMulti Then
				Me.Clear()
			End If
			Return GetDao().GetMulti(_transaction, Me, maxNumberOfItemsToReturn, sortClauses, _entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Number of rows in the database matching selectFilter.</summary>
		Public Function GetDbCount(selectFilter As IPredicate) As Integer
			Return GetDbCount(selectFilter, Nothing)
		End Function

		''' <summary>Number of entities in the database matching selectFilter over the joins in relations.</summary>
		Public Function GetDbCount(selectFilter As IPredicate, relations As IRelationCollection) As Integer
			Dim dao As DaoBase = GetDao()
			Return dao.GetDbCount(_entityFactoryToUse.CreateFields(), _transaction, selectFilter, relations, Nothing, DaoBase.AllowDuplicatesFor(relations))
		End Function

		''' <summary>Writes the changed fields of entityWithNewValues into every row matching filter; returns the rows updated.
		''' Entities held in memory are not touched.</summary>
		Public Function UpdateMulti(entityWithNewValues As TEntity, filter As IPredicate) As Integer
			Return UpdateMulti(entityWithNewValues, filter, Nothing)
		End Function

		Public Function UpdateMulti(entityWithNewValues As TEntity, filter As IPredicate, relations As IRelationCollection) As Integer
			Return GetDao().UpdateMulti(entityWithNewValues, _transaction, filter, relations)
		End Function

		''' <summary>Deletes every row matching filter; returns the rows deleted. Entities held in memory are not touched.</summary>
		Public Function DeleteMulti(filter As IPredicate) As Integer
			Return DeleteMulti(filter, Nothing)
		End Function

		Public Function DeleteMulti(filter As IPredicate, relations As IRelationCollection) As Integer
			Return GetDao().DeleteMulti(_transaction, filter, relations)
		End Function

		''' <summary>Deletes the held entities from the database, in one transaction; returns how many were deleted.</summary>
		Public Function DeleteMulti() As Integer
			Return RunInTransaction("DeleteMulti",
				Function(entity As TEntity) entity.Delete())
		End Function

		''' <summary>Saves the new and changed held entities, in one transaction; returns how many were saved.</summary>
		Public Function SaveMulti() As Integer
			Return SaveMulti(False)
		End Function

		Public Function SaveMulti(recurse As Boolean) As Integer Implements IEntityCollection.SaveMulti
			Return RunInTransaction("SaveMulti",
				Function(entity As TEntity) (entity.IsNew OrElse entity.IsDirty OrElse recurse) AndAlso entity.Save(recurse))
		End Function

		' Runs action on every held entity inside the collection's transaction, or a new one that
		' is committed at the end (rolled back on error). Returns how often action returned True.
		Private Function RunInTransaction(name As String, action As Func(Of TEntity, Boolean)) As Integer
			Dim ownTransaction As Boolean = Not Me.ParticipatesInTransaction
			Dim transactionToUse As ITransaction = _transaction
			If ownTransaction Then
				transactionToUse = CreateTransaction(System.Data.IsolationLevel.ReadCommitted, name)
			End If
			Dim done As Integer = 0
			Try
				For Each entity As TEntity In Me.ToArray()
					transactionToUse.Add(entity)
					If action(entity) Then
						done += 1
					End If
				Next
				If ownTransaction Then
					transactionToUse.Commit()
				End If
			Catch
				If ownTransaction Then
					transactionToUse.Rollback()
				End If
				Throw
			Finally
				If ownTransaction Then
					transactionToUse.Dispose()
				End If
			End Try
			Return done
		End Function

		Private Function ToArray() As TEntity()
			Dim items(Me.Count - 1) As TEntity
			Me.CopyTo(items, 0)
			Return items
		End Function

		Private Function GetDao() As DaoBase
			Return CType(CreateDAOInstance(), DaoBase)
		End Function
#End Region

#Region "Overridables"
		''' <summary>Creates the DAO of the entity type (each generated collection returns its own).</summary>
		Protected MustOverride Function CreateDAOInstance() As IDao

		''' <summary>Creates a transaction for work the collection runs by itself (each generated collection returns its own).</summary>
		Protected MustOverride Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction

		''' <summary>Fills toFill with field name -> custom property name for the entity's fields (by default each field's own name).</summary>
		Protected Overridable Sub FillCustomPropertyHashtable(toFill As Dictionary(Of String, String))
			For Each field As IEntityField In _entityFactoryToUse.CreateFields()
				toFill(field.Name) = field.Name
			Next
		End Sub

		''' <summary>A new collection of the same type holding copies (same field values and state) of the held entities.</summary>
		Protected Overridable Function Clone() As Object
			Dim copy As EntityCollectionBase(Of TEntity) = CType(Activator.CreateInstance(Me.GetType(), True), EntityCollectionBase(Of TEntity))
			copy.EntityFactoryToUse = _entityFactoryToUse
			copy.MaxNumberOfItemsToReturn = _maxNumberOfItemsToReturn
			copy.SortClauses = _sortClauses
			copy.SuppressClearInGetMulti = _suppressClearInGetMulti
			For Each entity As TEntity In Me
				Dim entityCopy As IEntity = _entityFactoryToUse.Create(entity.Fields.Clone())
				entityCopy.IsNew = entity.IsNew
				entityCopy.IsDirty = entity.IsDirty
				copy.Add(CType(entityCopy, TEntity))
			Next
			Return copy
		End Function
#End Region

#Region "IFetchTarget"
		Private ReadOnly Property ContextToUse() As Context Implements IFetchTarget.ContextToUse
			Get
				Return _activeContext
			End Get
		End Property
#End Region

	End Class

End Namespace
