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
	''' <see cref="LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousIncomeEntity"></see> objects</summary>
	<Serializable()> _
	Public Class MiscellaneousIncomeCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousIncomeEntity)
		''' <summary>CTor. Creates a new collection object, using a SelfServicing Factory. </summary>
		Public Sub New()
			' The parameterless form always uses MiscellaneousIncomeEntityFactory, so every entity
			' created during a fetch is a MiscellaneousIncomeEntity.
			MyBase.new(new MiscellaneousIncomeEntityFactory())
		End Sub

		''' <summary>CTor. Creates a new collection object, using a SelfServicing Factory and uses the collection class to initialize</summary>
		''' <param name="initialContents">IMPORTANT: the list passed in is used as the container in this class, and not copied.</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.MiscellaneousIncomeEntity))
			' The base constructor sets the factory before any items are added below.
			MyBase.new(new MiscellaneousIncomeEntityFactory())
			' The items in initialContents are added through AddRange after construction, the same
			' add path later Add calls use.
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
			' base restores its state from info and context.
			MyBase.New(info,context)
		End Sub
		
		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean
			' This overload uses the collection's own MaxNumberOfItemsToReturn and SortClauses
			' with no extra filter. Page number and size are both 0, as in every non-paged
			' overload here.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <param name="Filter">Extra filter to limit the resultset. In case of a paged fetch, please ensure a sort order is specified.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Only the filter is caller-supplied. The limit and sort order still come from the
			' collection's properties.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to Account using a fetch action. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between Account and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between Account and this entity is based on the PK of this entity, only with the Id specified in the accountInstance can be fetched. </summary>
		''' <param name="accountInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">the maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Paging stays off (0, 0), so no sort order is required for correct page boundaries.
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
			' The DAO is created only after the null check, so the fallback path never creates
			' one.
			Dim dao As MiscellaneousIncomeDAO = nothing
			Dim toExecute As Boolean = False
			' toExecute is True exactly when an account was supplied.
			toExecute = toExecute Or Not (accountInstance Is Nothing)
			If Not toExecute Then
				' With no account, the relation filter is dropped and this becomes a plain
				' GetMulti on Filter alone. A Nothing account therefore returns every income row
				' that Filter admits, up to the limit. The clear step below is skipped on this
				' path.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Existing items are discarded before the fetch unless SuppressClearInGetMulti is set.
			' When it is set, fetched rows merge with current ones by hash key.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			dao = (DAOFactory.CreateMiscellaneousIncomeDAO())
			' Me is passed as the target, so the DAO fills this collection in place. The Boolean
			' reports success, not a row count. The read joins Me.Transaction when one is active.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes a set of entities from the persistent storage, which are related to Account in RelationSet.</summary>
		''' <param name="accountInstance">related Account object needed for the relation range and filtering</param>
		''' <returns>The number of deleted rows</returns>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
			' This deletes the rows related to accountInstance directly in the database. Income
			' entities already held in this collection stay in it.
			Dim dao As MiscellaneousIncomeDAO = (DAOFactory.CreateMiscellaneousIncomeDAO())
			' The delete runs under Me.Transaction and is committed or rolled back with the rest
			' of that transaction.
			Return dao.DeleteMulti(Me.Transaction, accountInstance)
		End Function
		''' <summary>Updates a set of entities in persistent storage, related to Account in RelationSet using the values in entityWithNewValues which have been set to 'changed'</summary>
		''' <param name="accountInstance">related Account object needed for the relation range and filtering</param>
		''' <param name="entityWithNewValues">Entity which has the new field values to update in the entities to update. Only changed fields (seen from the state of the fields in the Entity, are applied to the database.</param>
		''' <returns>The number of updated rows</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As MiscellaneousIncomeEntity, ByVal accountInstance As IEntity) As Integer
			' The entity with the new values comes first and the scoping account second. Only
			' fields marked changed on entityWithNewValues are written.
			Dim dao As MiscellaneousIncomeDAO = (DAOFactory.CreateMiscellaneousIncomeDAO())
			' The update happens only in the database. Loaded entities keep their old values until
			' they are fetched again.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousRevenue using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousRevenue and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousRevenue and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousRevenueInstance can be fetched.. </summary>
		''' <param name="miscellaneousRevenueInstance"></param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal miscellaneousRevenueInstance As IEntity) As Boolean
			' This overload uses the collection's default limit and sort order, with paging off
			' (0, 0).
			Return GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(miscellaneousRevenueInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousRevenue using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousRevenue and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousRevenue and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousRevenueInstance can be fetched.. </summary>
		''' <param name="miscellaneousRevenueInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal miscellaneousRevenueInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0, so only the limit and the sort order come from
			' the caller.
			Return GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(miscellaneousRevenueInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousRevenue using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousRevenue and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousRevenue and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousRevenueInstance can be fetched.. </summary>
		''' <param name="miscellaneousRevenueInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal miscellaneousRevenueInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' There is no null check on this path. A Nothing miscellaneousRevenueInstance is
			' passed to the DAO instead of falling back to a plain GetMulti.
			If Not SuppressClearInGetMulti Then
				' Contents are cleared first unless SuppressClearInGetMulti is set.
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousIncomeDAO = DAOFactory.CreateMiscellaneousIncomeDAO()		
			' The income rows are reached through MiscellaneousRevenueDetail, a many-to-many link,
			' and are loaded into this collection in place.
			Return dao.GetMultiUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousRevenueInstance, pageNumber, pageSize)
		End Function		
		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousRevenue using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousRevenue and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousRevenue and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousRevenueInstance can be fetched.. </summary>
		''' <param name="miscellaneousRevenueInstance"></param>
		''' <param name="prefetchPathToUse">if the passed in prefetch path contains more than one level, the first level is used to resolve the related entities to fetch. For every other level, a subquery to retrieve that related entities is embedded in the main query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal miscellaneousRevenueInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This delegates to the prefetch overload with the collection's own limit and sort
			' order. The prefetch form is never paged.
			Return GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(miscellaneousRevenueInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets a multi-instance of entities, retrieved based on a relation to MiscellaneousRevenue using a fetch action, using a relation which involves InheritancInfoProviders. If an item with an identical hash key is already present in the collection, the item already present in the collection is updated based on the fetched item. If refetching and it's important that all entities which were already present are refetched, it's important that the hash value in <see cref="EntityCollection" /> is set correct. If the sense of the field in the relation between MiscellaneousRevenue and this entity is based on the FK in this entity, the new items will be retrieved based on the values of the FK's in the already fetched entities in collection. If the relation between MiscellaneousRevenue and this entity is based on the PK of this entity, only with the Id specified in the miscellaneousRevenueInstance can be fetched.. </summary>
		''' <param name="miscellaneousRevenueInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses in an expression object.</param>
		''' <param name="prefetchPathToUse">if the passed in prefetch path contains more than one level, the first level is used to resolve the related entities to fetch. For every other level, a subquery to retrieve that related entities is embedded in the main query.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal miscellaneousRevenueInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean			
			' The same clearing rule applies before a prefetch fetch, so earlier results do not
			' mix with new ones unless suppression is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousIncomeDAO = DAOFactory.CreateMiscellaneousIncomeDAO()		
			' The prefetch path is passed through unchanged, and the related entities it names
			' load in the same call.
			Return dao.GetMultiUsingMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousRevenueInstance, prefetchPathToUse)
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
			' Supplying relations allows selectFilter to use fields of joined entities. Paging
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
			' This method is Shared, so it has no Me.Transaction. The query runs outside any
			' collection's transaction.
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousIncomeDAO = DAOFactory.CreateMiscellaneousIncomeDAO()
			' The DAO takes the limit and sort order before the filter, which is a different order
			' from this method's parameters. The result is a new DataTable, and no entities are
			' built.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the fieldindex and the aggregate function</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>the aggregate vallue as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousIncomeFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate covers
			' every income row.
			Return GetScalar(fieldIndex, nothing, aggregateToApply, nothing, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousIncomeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' A Nothing expressionToExecute leaves the field's own expression in place (see the
			' checks below).
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, nothing, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object, using the filter specified</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">Predicate to filter the rows which are used as input for the aggregate.</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousIncomeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			' The filter restricts the rows fed into the aggregate. With no joins, it may only use
			' this entity's fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, nothing, nothing)
		End Function

		''' <summary>Retrieves as a scalar, the aggregate value specified by the passed in expression object, using the filter specified</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate value is to be calculated</param>
		''' <param name="expressionToExecute">Expression which holds the function to apply</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">Predicate to filter the rows which are used as input for the aggregate.</param>
		''' <param name="groupByClause">The group by clause to group into groups the results of the aggregate.</param>
		''' <returns>the aggregate value as an object. If the DB value is NULL it will be converted to a Nothing reference</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousIncomeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations go in as Nothing in the fifth position, keeping groupByClause in the sixth
			' where the full overload expects it.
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
		Public Overridable Function GetScalar(ByVal fieldIndex As MiscellaneousIncomeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The DAO is created after the single field has been prepared.
			Dim dao As MiscellaneousIncomeDAO = nothing
			' A single-field set yields one column, which the DAO reads back as one scalar.
			Dim fields As EntityFields = new EntityFields(1)
			' The factory-created field may already carry an expression or aggregate of its own.
			' The checks below decide which setting is kept.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression wins only when it is not Nothing. If the field had none,
			' assigning Nothing changes nothing.
			if fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' As an example, a field carrying Sum keeps Sum when the caller passes None, and a
			' caller-supplied Count replaces it. A field carrying None always takes the caller's
			' value.
			if fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = (DAOFactory.CreateMiscellaneousIncomeDAO())
			' The query runs under Me.Transaction. According to the return description, a database
			' NULL, such as Sum over no matching rows, comes back as Nothing, not zero.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function		


		#Region "Class Property Declarations"
		''' <summary>Creates a new instance of the DAO class for this entity collection</summary>
		''' <returns>the DAO to use for performing DB operations for this type of collection</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO for its own operations. Each call
			' returns a new DAO instance.
			Return DAOFactory.CreateMiscellaneousIncomeDAO()
		End Function
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this when it needs a transaction. The result is this DAL's
			' Transaction type with the given isolation level and name.
			Return new Transaction(levelOfIsolation, name)
		End Function
		#End Region


	End Class
End Namespace
