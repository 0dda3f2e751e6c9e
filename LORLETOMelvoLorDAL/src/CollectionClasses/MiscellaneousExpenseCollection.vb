Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving 
	''' <see cref="LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousExpenseEntity"></see> objects</summary>
	<Serializable()> _
	Public Class MiscellaneousExpenseCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousExpenseEntity)
		''' <summary>CTor. Creates a new collection object, using a SelfServicing Factory. </summary>
		Public Sub New()
			' The parameterless form always uses MiscellaneousExpenseEntityFactory, so every
			' entity this collection creates during a fetch is a MiscellaneousExpenseEntity.
			MyBase.new(new MiscellaneousExpenseEntityFactory())
		End Sub

		''' <summary>CTor. Creates a new collection object, using a SelfServicing Factory and uses the collection class to initialize</summary>
		''' <param name="initialContents">IMPORTANT: the list passed in is used as the container in this class, and not copied.</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousExpenseEntity))
			' The base constructor runs first so that the entity factory is in place before any
			' items are added.
			MyBase.new(new MiscellaneousExpenseEntityFactory())
			' The items in initialContents are added through AddRange after construction, so they
			' go through the same add path as any later Add call.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new collection object, using the specified EntityFactory</summary>
		''' <param name="entityFactoryToUse">Factory to use to produce new entity objects inside the collection.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.new(entityFactoryToUse)
		End Sub

		''' <summary>CTor for serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization needs this constructor because the class is marked Serializable. The
			' base class restores its own state from info and context.
			MyBase.New(info,context)
		End Sub
		
		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean
			' This overload uses the collection's own MaxNumberOfItemsToReturn and SortClauses and
			' passes no extra filter. It passes 0 for both page number and page size, the same
			' values every non-paged overload here uses.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <param name="Filter">Extra filter to limit the resultset. In case of a paged fetch, please ensure a sort order is specified.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Only the filter differs from the single-argument form. The limit and sort order
			' still come from the collection's own properties.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' With page number and size both 0, the Filter comment about supplying a sort order
			' for paged fetches does not come into play.
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="Filter">Extra filter to limit the resultset. In case of a paged fetch, please ensure a sort order is specified.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The DAO is created only after the null check, so the fallback path below never
			' creates one.
			Dim dao As MiscellaneousExpenseDAO = nothing
			Dim toExecute As Boolean = False
			' toExecute is True exactly when an account was supplied. The Or with the initial
			' False leaves room for more relation arguments without changing the test.
			toExecute = toExecute Or Not (accountInstance Is Nothing)
			If Not toExecute Then
				' With no account, the relation filter is dropped entirely. The call becomes a
				' plain GetMulti on Filter alone, so a Nothing account returns every row that
				' Filter (or no filter) admits, up to the limit. The clear step below is skipped
				' on this path.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Unless SuppressClearInGetMulti is set, existing items are discarded before the
			' fetch. With it set, fetched rows merge into what is already held, matched by hash
			' key.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			dao = (DAOFactory.CreateMiscellaneousExpenseDAO())
			' Me is passed as the target, so the DAO fills this collection in place. The Boolean
			' only reports success, not how many rows arrived. Me.Transaction makes the read part
			' of the collection's transaction when one is active.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes a set of entities from the persistent storage, which are related to Account in RelationSet.</summary>
		''' <param name="accountInstance">related Account object needed for the relation range and filtering</param>
		''' <returns>The number of deleted rows</returns>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
			' This runs a direct delete in the database for all rows related to accountInstance.
			' Entities already held in this collection are not removed from it by this call.
			Dim dao As MiscellaneousExpenseDAO = (DAOFactory.CreateMiscellaneousExpenseDAO())
			' The delete uses Me.Transaction, so it is committed or rolled back together with
			' whatever else that transaction covers.
			Return dao.DeleteMulti(Me.Transaction, accountInstance)
		End Function
		''' <summary>Updates a set of entities in persistent storage, related to Account in RelationSet using the values in entityWithNewValues which have been set to 'changed'</summary>
		''' <param name="accountInstance">related Account object needed for the relation range and filtering</param>
		''' <param name="entityWithNewValues">Entity which has the new field values to update in the entities to update. Only changed fields (seen from the state of the fields in the Entity, are applied to the database.</param>
		''' <returns>The number of updated rows</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As MiscellaneousExpenseEntity, ByVal accountInstance As IEntity) As Integer
			' Argument order matters here: the entity carrying the new values comes first and the
			' account that scopes the update comes second. Only fields marked changed on
			' entityWithNewValues are written.
			Dim dao As MiscellaneousExpenseDAO = (DAOFactory.CreateMiscellaneousExpenseDAO())
			' The update happens in the database only. Entities already loaded in this collection
			' keep their old values until they are fetched again.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousPayment using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousPayment and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousPayment and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousPaymentInstance can be fetched.. </summary>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousPaymentInstance As IEntity) As Boolean
			' This overload uses the collection's default limit and sort order, and paging is off
			' (0, 0).
			Return GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(miscellaneousPaymentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousPayment using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousPayment and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousPayment and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousPaymentInstance can be fetched.. </summary>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousPaymentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0 here, so only the limit and the sort order are
			' caller-controlled.
			Return GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(miscellaneousPaymentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousPayment using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousPayment and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousPayment and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousPaymentInstance can be fetched.. </summary>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousPaymentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike the account fetch, this path has no null check. A Nothing
			' miscellaneousPaymentInstance goes straight to the DAO rather than falling back to a
			' plain GetMulti.
			If Not SuppressClearInGetMulti Then
				' The same clearing rule as the account fetch applies: contents are kept only when
				' SuppressClearInGetMulti is set.
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousExpenseDAO = DAOFactory.CreateMiscellaneousExpenseDAO()		
			' The expense rows are reached through MiscellaneousPaymentDetail, a many-to-many
			' link, and are loaded into this collection in place.
			Return dao.GetMultiUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousPaymentInstance, pageNumber, pageSize)
		End Function		
		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousPayment using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousPayment and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousPayment and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousPaymentInstance can be fetched.. </summary>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <param name="prefetchPathToUse">if the passed in prefetch path contains more than one level, the first level is used to resolve the related entities to fetch. For every other level, a subquery to retrieve that related entities is embedded in the main query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousPaymentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This delegates to the prefetch overload with the collection's own limit and sort
			' order. The prefetch form takes no page arguments, so it is never paged.
			Return GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(miscellaneousPaymentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousPayment using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousPayment and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousPayment and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousPaymentInstance can be fetched.. </summary>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="prefetchPathToUse">if the passed in prefetch path contains more than one level, the first level is used to resolve the related entities to fetch. For every other level, a subquery to retrieve that related entities is embedded in the main query.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousPaymentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean			
			' The collection is cleared before the prefetch fetch too, unless suppression is set.
			' Otherwise entities fetched earlier would mix with the new result.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousExpenseDAO = DAOFactory.CreateMiscellaneousExpenseDAO()		
			' The prefetch path is passed through unchanged. Related entities it names are loaded
			' in the same call as the expense rows.
			Return dao.GetMultiUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousPaymentInstance, prefetchPathToUse)
		End Function		
		''' <summary>Creates a new DataTable with the rows in the database which will be fetched using the filter specified.</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Is allowed to be null.</param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <returns>DataTable instance with the rows in the database which will be fetched using the filter specified</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' This convenience form applies no joins and no paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Creates a new DataTable with the rows in the database which will be fetched using the filter specified.</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Is allowed to be null.</param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="relations">RelationCollection which will be used in the query to determine the joins to execute in the query.</param>
		''' <returns>DataTable instance with the rows in the database which will be fetched using the filter specified</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Supplying relations lets selectFilter refer to fields of joined entities. Paging
			' stays off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Creates a new DataTable with the rows in the database which will be fetched using the filter specified.</summary>
		''' <param name="selectFilter">Predicate expression used as the where clause. Is allowed to be null.</param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="relations">RelationCollection which will be used in the query to determine the joins to execute in the query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable instance with the rows in the database which will be fetched using the filter specified</returns>
		Public shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This is a Shared method, so it has no collection instance and no Me.Transaction. The
			' query therefore runs outside any transaction a collection may hold.
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousExpenseDAO = DAOFactory.CreateMiscellaneousExpenseDAO()
			' The DAO expects the limit and sort order before the filter, which is a different
			' order from this method's parameters. The result is a new DataTable, and no entities
			' are created.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the fieldindex and the aggregate function</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>the aggregate vallue as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousExpenseFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing. The aggregate therefore
			' runs over every row of the table.
			Return GetScalar(fieldIndex, nothing, aggregateToApply, nothing, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousExpenseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Passing Nothing for expressionToExecute keeps whatever expression the field already
			' carries (see the checks below).
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, nothing, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object, using the filter specified</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">Predicate to filter the rows which are used as input for the aggregate.</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousExpenseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			' The filter limits the rows fed into the aggregate. No joins are added, so the filter
			' may only use this entity's own fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object, using the filter specified</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">Predicate to filter the rows which are used as input for the aggregate.</param>
		''' <param name="groupByClause">The group by clause to group into groups the results of the aggregate.</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousExpenseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing in the fifth position. groupByClause belongs in the
			' sixth, which the full overload expects.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, nothing, groupByClause)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object, using the filter and relations specified</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">Predicate to filter the rows which are used as input for the aggregate.</param>
		''' <param name="relations">RelationCollection which will be used in the query to determine the joins to execute in the query.</param>
		''' <param name="groupByClause">The group by clause to group into groups the results of the aggregate.</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As MiscellaneousExpenseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The DAO is created after the single field has been prepared.
			Dim dao As MiscellaneousExpenseDAO = nothing
			' Only one field is selected, so the query yields a single column and the result is
			' read as one scalar.
			Dim fields As EntityFields = new EntityFields(1)
			' The factory may return a field that already carries its own expression or aggregate.
			' The two checks below decide which setting wins.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller expression replaces the field's own only when it is not Nothing. If the
			' field had none, the assignment is harmless even when expressionToExecute is Nothing.
			if fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' As an example, if the field already carries Sum and the caller passes None, Sum is
			' kept. If the caller passes Max, Max replaces Sum. If the field carries None, the
			' caller's value is always taken.
			if fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = (DAOFactory.CreateMiscellaneousExpenseDAO())
			' The query runs under Me.Transaction. According to the return description, a database
			' NULL, for example Sum over zero matching rows, comes back as Nothing rather than
			' zero.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function		


		#Region "Class Property Declarations"
		''' <summary>Creates a new instance of the DAO class for this entity collection</summary>
		''' <returns>the DAO to use for performing DB operations for this type of collection</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO for its own operations, such as
			' plain GetMulti. Each call returns a new instance from the factory.
			Return DAOFactory.CreateMiscellaneousExpenseDAO()
		End Function
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this when it needs a transaction. The result is this DAL's
			' Transaction type with the requested isolation level and name.
			Return new Transaction(levelOfIsolation, name)
		End Function
		#End Region


	End Class
End Namespace
