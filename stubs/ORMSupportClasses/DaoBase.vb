' Stands in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the base of the generated DAO classes, which runs the SQL the query engine builds (fetch, insert,
' update, delete, count, scalar, DataTable fills) and executes prefetch paths.
Imports System.Collections.Generic
Imports System.Globalization

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Runs the database work of one entity type (or, for TypedListDAO, of any field set). Without a
	''' transaction each call opens the connection the DAL gives it and closes it afterwards; within a
	''' transaction it uses the transaction's connection and physical transaction.</summary>
	Public MustInherit Class DaoBase
		Implements IDao

		Private ReadOnly _dqe As DynamicQueryEngineBase
		Private ReadOnly _entityName As String
		Private _entityFactoryToUse As IEntityFactory

		' Every DAO of the DAL passes InheritanceHierarchyType.None, so the inheritance arguments play no part.
		Protected Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			_dqe = dqeToUse
			_entityName = entityName
			_entityFactoryToUse = entityFactory
		End Sub

		''' <summary>Factory of the entities this DAO creates and whose fields it queries.</summary>
		Protected Property EntityFactoryToUse() As IEntityFactory
			Get
				Return _entityFactoryToUse
			End Get
			Set(value As IEntityFactory)
				_entityFactoryToUse = value
			End Set
		End Property

#Region "Overridden by the DAL"
		''' <summary>The connection to run on: the transaction's, or a new closed one the DAO opens and closes.</summary>
		Protected MustOverride Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection

		''' <summary>A data adapter for the database in use, for DataTable fills.</summary>
		Protected MustOverride Function CreateDataAdapter() As DbDataAdapter
#End Region

#Region "Single entity"
		''' <summary>Reads the row whose primary key equals the primary key values in entityToFetch.Fields into those
		''' fields. Found: State Fetched, not new, not dirty, added to contextToUse, prefetch path run. Not found: False,
		''' fields untouched.</summary>
		Public Function FetchExisting(entityToFetch As IEntity, containingTransaction As ITransaction, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean Implements IDao.FetchExisting
			Dim fields As IEntityFields = entityToFetch.Fields
			Dim filter As IPredicateExpression = CreatePrimaryKeyFilter(fields)
			Dim found As Boolean = Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateSelectCommand(connection, fields, filter, Nothing, Nothing, Nothing, 1, True, 0, 0)
						Prepare(command, containingTransaction)
						Using reader As IDataReader = command.ExecuteReader()
							If Not reader.Read() Then
								Return False
							End If
							ReadRow(reader, fields)
							Return True
						End Using
					End Using
				End Function)
			If Not found Then
				fields.State = EntityState.[New]
				Return False
			End If
			fields.State = EntityState.Fetched
			fields.IsDirty = False
			entityToFetch.IsNew = False
			entityToFetch.IsDirty = False
			If contextToUse IsNot Nothing Then
				contextToUse.Add(entityToFetch)
			End If
			If prefetchPathToUse IsNot Nothing Then
				FetchPrefetchPath(New List(Of IEntity)(New IEntity() {entityToFetch}), prefetchPathToUse, containingTransaction, contextToUse)
			End If
			Return True
		End Function

		''' <summary>Inserts the changed fields as a new row; identity fields get the value the database assigned.
		''' Afterwards the fields are accepted and their State is Fetched.</summary>
		Public Function AddNew(fields As IEntityFields, containingTransaction As ITransaction) As Boolean
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Dim affected As Integer
					Using command As IDbCommand = _dqe.CreateInsertCommand(connection, fields)
						Prepare(command, containingTransaction)
						affected = command.ExecuteNonQuery()
					End Using
					For i As Integer = 0 To fields.Count - 1
						Dim field As IEntityField = fields(i)
						If field.PersistenceInfo IsNot Nothing AndAlso field.PersistenceInfo.IsIdentity Then
							Using identityCommand As IDbCommand = _dqe.CreateIdentityReadCommand(connection)
								Prepare(identityCommand, containingTransaction)
								field.ForcedDbValueWrite(ToFieldValue(identityCommand.ExecuteScalar(), field.DataType))
							End Using
						End If
					Next
					fields.AcceptChanges()
					fields.State = EntityState.Fetched
					Return affected > 0
				End Function)
		End Function

		''' <summary>Updates the changed fields of the row with these primary key values. True when the row was
		''' updated, or when nothing was changed.</summary>
		Public Function UpdateExisting(fields As IEntityFields, containingTransaction As ITransaction) As Boolean
			Return UpdateExisting(fields, containingTransaction, Nothing)
		End Function

		''' <summary>As UpdateExisting, but only when the row also matches updateRestriction; False when it does not.</summary>
		Public Function UpdateExisting(fields As IEntityFields, containingTransaction As ITransaction, updateRestriction As IPredicate) As Boolean
			Dim filter As IPredicateExpression = CreatePrimaryKeyFilter(fields)
			If updateRestriction IsNot Nothing Then
				filter.AddWithAnd(updateRestriction)
			End If
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateUpdateCommand(connection, fields, filter, Nothing)
						If command Is Nothing Then
							Return True
						End If
						Prepare(command, containingTransaction)
						If command.ExecuteNonQuery() <= 0 Then
							Return False
						End If
					End Using
					fields.AcceptChanges()
					fields.State = EntityState.Fetched
					Return True
				End Function)
		End Function

		''' <summary>Deletes the row with the primary key values in fields (used by the entity's Delete).</summary>
		Friend Function DeleteExisting(fields As IEntityFields, containingTransaction As ITransaction) As Boolean
			Return DeleteRows(fields, containingTransaction, CreatePrimaryKeyFilter(fields), Nothing) > 0
		End Function
#End Region

#Region "Sets"
		''' <summary>Writes the changed fields of entityWithNewValues into every row matching updateFilter; returns the
		''' number of rows updated (0 when no field was changed).</summary>
		Public Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, updateFilter As IPredicate) As Integer
			Return UpdateMulti(entityWithNewValues, containingTransaction, updateFilter, Nothing)
		End Function

		Public Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, updateFilter As IPredicate, relations As IRelationCollection) As Integer
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateUpdateCommand(connection, entityWithNewValues.Fields, updateFilter, relations)
						If command Is Nothing Then
							Return 0
						End If
						Prepare(command, containingTransaction)
						Return command.ExecuteNonQuery()
					End Using
				End Function)
		End Function

		''' <summary>Deletes every row of this DAO's entity matching deleteFilter; returns the number deleted.</summary>
		Public Function DeleteMulti(containingTransaction As ITransaction, deleteFilter As IPredicate) As Integer
			Return DeleteMulti(containingTransaction, deleteFilter, Nothing)
		End Function

		Public Function DeleteMulti(containingTransaction As ITransaction, deleteFilter As IPredicate, relations As IRelationCollection) As Integer
			Return DeleteRows(_entityFactoryToUse.CreateFields(), containingTransaction, deleteFilter, relations)
		End Function

		Private Function DeleteRows(fields As IEntityFields, containingTransaction As ITransaction, filter As IPredicate, relations As IRelationCollection) As Integer
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateDeleteCommand(connection, fields, filter, relations)
						Prepare(command, containingTransaction)
						Return command.ExecuteNonQuery()
					End Using
				End Function)
		End Function

		''' <summary>Fetches into collectionToFill the entities matching selectFilter. pageNumber is one-based; 0/0 is
		''' unpaged; maxNumberOfItemsToReturn 0 means no limit.</summary>
		Public Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As Boolean
			Return FillCollection(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>As GetMulti, then fetches the related entities prefetchPathToUse names for the fetched entities.</summary>
		Public Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, selectFilter As IPredicate, relations As IRelationCollection, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FillCollection(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse, 0, 0)
		End Function

		''' <summary>GetMulti with the DAO's EntityFactoryToUse.</summary>
		Protected Function PerformGetMultiAction(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, prefetchPathToUse As IPrefetchPath, excludedIncludedFields As ExcludeIncludeFieldsList, pageNumber As Integer, pageSize As Integer) As Boolean
			Return FillCollection(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, _entityFactoryToUse, selectFilter, relations, prefetchPathToUse, pageNumber, pageSize)
		End Function

		Private Function FillCollection(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, selectFilter As IPredicate, relations As IRelationCollection, prefetchPathToUse As IPrefetchPath, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim factory As IEntityFactory = entityFactoryToUse
			If factory Is Nothing Then
				factory = collectionToFill.EntityFactoryToUse
			End If
			Dim contextToUse As Context = Nothing
			If TypeOf collectionToFill Is IFetchTarget Then
				contextToUse = CType(collectionToFill, IFetchTarget).ContextToUse
			End If
			Dim fetched As List(Of IEntity) = FetchEntities(containingTransaction, factory, maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize, contextToUse)

			' Merging (no clear before the fetch): rows whose entity is already held are skipped.
			Dim keysHeld As HashSet(Of String) = Nothing
			If collectionToFill.SuppressClearInGetMulti Then
				keysHeld = New HashSet(Of String)()
				For Each held As IEntity In collectionToFill
					keysHeld.Add(PrimaryKeyString(held.Fields))
				Next
			End If
			Dim added As New List(Of IEntity)()
			For Each entity As IEntity In fetched
				If keysHeld IsNot Nothing AndAlso Not keysHeld.Add(PrimaryKeyString(entity.Fields)) Then
					Continue For
				End If
				If collectionToFill.ParticipatesInTransaction Then
					collectionToFill.Transaction.Add(entity)
				End If
				collectionToFill.Add(entity)
				added.Add(entity)
			Next
			If prefetchPathToUse IsNot Nothing Then
				FetchPrefetchPath(added, prefetchPathToUse, containingTransaction, contextToUse)
			End If
			Return True
		End Function

		' Runs the select for factory's fields and turns each row into a fetched entity (paging: the query
		' returns the first pageNumber*pageSize rows; the rows before the page are skipped here).
		Private Function FetchEntities(containingTransaction As ITransaction, factory As IEntityFactory, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer, contextToUse As Context) As List(Of IEntity)
			Dim paged As Boolean = pageNumber > 0 AndAlso pageSize > 0
			Dim result As New List(Of IEntity)()
			Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateSelectCommand(connection, factory.CreateFields(), selectFilter, relations, sortClauses, Nothing, maxNumberOfItemsToReturn, AllowDuplicatesFor(relations), pageNumber, pageSize)
						Prepare(command, containingTransaction)
						Using reader As IDataReader = command.ExecuteReader()
							Dim toSkip As Integer = 0
							If paged Then
								toSkip = (pageNumber - 1) * pageSize
							End If
							While reader.Read()
								If toSkip > 0 Then
									toSkip -= 1
									Continue While
								End If
								If paged AndAlso result.Count >= pageSize Then
									Exit While
								End If
								Dim fields As IEntityFields = factory.CreateFields()
								ReadRow(reader, fields)
								fields.State = EntityState.Fetched
								fields.IsDirty = False
								Dim entity As IEntity = factory.Create(fields)
								entity.IsNew = False
								entity.IsDirty = False
								If contextToUse IsNot Nothing Then
									entity = CType(contextToUse.Get(entity), IEntity)
								End If
								result.Add(entity)
							End While
						End Using
					End Using
					Return True
				End Function)
			Return result
		End Function
#End Region

#Region "DataTables, counts, scalars"
		''' <summary>Fills tableToFill with the rows of fieldsToReturn (through the DAL's data adapter).</summary>
		Protected Function PerformGetMultiAsDataTableAction(fieldsToReturn As IEntityFields, tableToFill As DataTable, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, allowDuplicates As Boolean, groupByClause As IGroupByCollection, transactionToUse As ITransaction, pageNumber As Integer, pageSize As Integer) As Boolean
			Return Execute(transactionToUse,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateSelectCommand(connection, fieldsToReturn, selectFilter, relations, sortClauses, groupByClause, maxNumberOfItemsToReturn, allowDuplicates, pageNumber, pageSize)
						Prepare(command, transactionToUse)
						Using adapter As DbDataAdapter = CreateDataAdapter()
							CType(adapter, IDbDataAdapter).SelectCommand = command
							If pageNumber > 0 AndAlso pageSize > 0 Then
								adapter.Fill((pageNumber - 1) * pageSize, pageSize, tableToFill)
							Else
								adapter.Fill(tableToFill)
							End If
						End Using
					End Using
					Return True
				End Function)
		End Function

		''' <summary>A new DataTable with the rows of this DAO's entity matching selectFilter (no transaction).</summary>
		Protected Function PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Dim table As New DataTable(_entityName)
			PerformGetMultiAsDataTableAction(_entityFactoryToUse.CreateFields(), table, maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, AllowDuplicatesFor(relations), Nothing, Nothing, pageNumber, pageSize)
			Return table
		End Function

		''' <summary>Number of rows the select of fields would return.</summary>
		Public Function GetDbCount(fields As IEntityFields, containingTransaction As ITransaction, filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection, allowDuplicates As Boolean) As Integer
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateRowCountCommand(connection, fields, filter, relations, groupByClause, allowDuplicates)
						Prepare(command, containingTransaction)
						Return Convert.ToInt32(command.ExecuteScalar(), CultureInfo.InvariantCulture)
					End Using
				End Function)
		End Function

		''' <summary>The first value of the select of fields (normally one field with an aggregate); DBNull when the
		''' database gives NULL.</summary>
		Public Function GetScalar(fields As IEntityFields, containingTransaction As ITransaction, filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			Return Execute(containingTransaction,
				Function(connection As IDbConnection)
					Using command As IDbCommand = _dqe.CreateSelectCommand(connection, fields, filter, relations, Nothing, groupByClause, 0, True, 0, 0)
						Prepare(command, containingTransaction)
						Return command.ExecuteScalar()
					End Using
				End Function)
		End Function
#End Region

#Region "Prefetch paths"
		' For each element of path: fetches, per root entity, the related entities and hands them to the root
		' (SetRelatedEntityProperty), then runs the element's sub path on everything it fetched.
		Friend Sub FetchPrefetchPath(roots As List(Of IEntity), path As IPrefetchPath, containingTransaction As ITransaction, contextToUse As Context)
			If path Is Nothing OrElse roots.Count = 0 Then
				Return
			End If
			For Each element As IPrefetchPathElement In path
				Dim factory As IEntityFactory = element.RetrievalCollection.EntityFactoryToUse
				Dim singleValued As Boolean = element.TypeOfRelation = RelationType.ManyToOne OrElse element.TypeOfRelation = RelationType.OneToOne
				Dim allFetched As New List(Of IEntity)()
				For Each root As IEntity In roots
					Dim related As List(Of IEntity) = FetchRelated(root, element, factory, containingTransaction, contextToUse)
					If related.Count = 0 Then
						root.SetRelatedEntityProperty(element.PropertyName, Nothing)
					ElseIf singleValued Then
						root.SetRelatedEntityProperty(element.PropertyName, related(0))
					Else
						For Each entity As IEntity In related
							root.SetRelatedEntityProperty(element.PropertyName, entity)
						Next
					End If
					allFetched.AddRange(related)
				Next
				If element.SubPath IsNot Nothing AndAlso element.SubPath.Count > 0 Then
					FetchPrefetchPath(allFetched, element.SubPath, containingTransaction, contextToUse)
				End If
			Next
		End Sub

		Private Function FetchRelated(root As IEntity, element As IPrefetchPathElement, factory As IEntityFactory, containingTransaction As ITransaction, contextToUse As Context) As List(Of IEntity)
			Dim filter As IPredicateExpression = New PredicateExpression()
			Dim relations As IRelationCollection = Nothing
			If element.TypeOfRelation = RelationType.ManyToMany AndAlso element.FilterRelations IsNot Nothing AndAlso element.FilterRelations.Count > 0 Then
				' m:n: join from the root's table (start alias of the first filter relation) to the fetched entity.
				relations = element.FilterRelations
				Dim first As IEntityRelation = relations(0)
				For i As Integer = 0 To first.AmountFields - 1
					Dim rootField As IEntityField = root.Fields(RootSideField(first, i).Name)
					If rootField.CurrentValue Is Nothing Then
						Return New List(Of IEntity)()
					End If
					filter.Add(New FieldCompareValuePredicate(rootField, ComparisonOperator.Equal, rootField.CurrentValue, first.AliasStartEntity))
				Next
			Else
				' 1:n, m:1, 1:1: the fetched entity's side of the relation equals the root's side.
				Dim relation As IEntityRelation = element.Relation
				Dim relatedFields As IEntityFields = factory.CreateFields()
				For i As Integer = 0 To relation.AmountFields - 1
					Dim value As Object = root.Fields(RootSideField(relation, i).Name).CurrentValue
					If value Is Nothing Then
						Return New List(Of IEntity)()
					End If
					Dim relatedSide As IEntityFieldCore = relation.GetPKEntityFieldCore(i)
					If relation.StartEntityIsPkSide Then
						relatedSide = relation.GetFKEntityFieldCore(i)
					End If
					filter.Add(New FieldCompareValuePredicate(relatedFields(relatedSide.Name), ComparisonOperator.Equal, value))
				Next
			End If
			If element.Filter IsNot Nothing AndAlso element.Filter.Count > 0 Then
				filter.AddWithAnd(element.Filter)
			End If
			Return FetchEntities(containingTransaction, factory, element.MaxAmountOfItemsToReturn, element.Sorter, filter, relations, 0, 0, contextToUse)
		End Function

		Private Shared Function RootSideField(relation As IEntityRelation, index As Integer) As IEntityFieldCore
			If relation.StartEntityIsPkSide Then
				Return relation.GetPKEntityFieldCore(index)
			End If
			Return relation.GetFKEntityFieldCore(index)
		End Function
#End Region

#Region "Helpers"
		' Runs work on the connection to use: opened here when closed; a connection of its own (no
		' transaction) is closed and disposed afterwards.
		Private Function Execute(Of TResult)(containingTransaction As ITransaction, work As Func(Of IDbConnection, TResult)) As TResult
			Dim connection As IDbConnection = DetermineConnectionToUse(containingTransaction)
			Dim ownConnection As Boolean = containingTransaction Is Nothing OrElse connection IsNot containingTransaction.ConnectionToUse
			Try
				If connection.State <> ConnectionState.Open Then
					connection.Open()
				End If
				Return work(connection)
			Finally
				If ownConnection Then
					connection.Close()
					connection.Dispose()
				End If
			End Try
		End Function

		Private Shared Sub Prepare(command As IDbCommand, containingTransaction As ITransaction)
			If containingTransaction IsNot Nothing Then
				command.Transaction = containingTransaction.PhysicalTransaction
			End If
		End Sub

		' Stores the current row (column i = field i) in fields, converted to each field's type.
		Private Shared Sub ReadRow(reader As IDataReader, fields As IEntityFields)
			For i As Integer = 0 To fields.Count - 1
				fields(i).ForcedDbValueWrite(ToFieldValue(reader.GetValue(i), fields(i).DataType))
			Next
		End Sub

		''' <summary>A value read from the database as the field's .NET type (DBNull becomes Nothing).</summary>
		Friend Shared Function ToFieldValue(value As Object, dataType As Type) As Object
			If value Is Nothing OrElse TypeOf value Is DBNull Then
				Return Nothing
			End If
			If dataType Is Nothing Then
				Return value
			End If
			Dim target As Type = Nullable.GetUnderlyingType(dataType)
			If target Is Nothing Then
				target = dataType
			End If
			If target.IsInstanceOfType(value) Then
				Return value
			End If
			If target Is GetType(DateTime) AndAlso TypeOf value Is String Then
				Return DateTime.Parse(CStr(value), CultureInfo.InvariantCulture)
			End If
			Return Convert.ChangeType(value, target, CultureInfo.InvariantCulture)
		End Function

		' Filter on the primary key fields: their value as last read when the key itself was changed, else
		' their current value.
		Private Shared Function CreatePrimaryKeyFilter(fields As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()
			For Each field As IEntityField In fields.PrimaryKeyFields
				Dim value As Object = field.CurrentValue
				If field.IsChanged AndAlso field.DbValue IsNot Nothing Then
					value = field.DbValue
				End If
				filter.Add(New FieldCompareValuePredicate(field, ComparisonOperator.Equal, value))
			Next
			Return filter
		End Function

		''' <summary>Entity fetches over joins ask for distinct rows, so an entity reached twice comes once.</summary>
		Friend Shared Function AllowDuplicatesFor(relations As IRelationCollection) As Boolean
			Return relations Is Nothing OrElse relations.Count = 0
		End Function

		''' <summary>The primary key values of fields as one comparable string.</summary>
		Friend Shared Function PrimaryKeyString(fields As IEntityFields) As String
			Dim parts As New List(Of String)()
			For Each field As IEntityField In fields.PrimaryKeyFields
				If field.CurrentValue Is Nothing Then
					parts.Add(ChrW(1))
				Else
					parts.Add(Convert.ToString(field.CurrentValue, CultureInfo.InvariantCulture))
				End If
			Next
			Return String.Join(ChrW(0), parts)
		End Function
#End Region

	End Class

End Namespace
