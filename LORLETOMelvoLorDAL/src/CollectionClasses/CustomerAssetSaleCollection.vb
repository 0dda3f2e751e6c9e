Imports System
Imports System.Collections.Generic
Imports System.Data

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
	''' <summary>collection class for holding CustomerAssetSaleEntity objects</summary>
	<Serializable()> _
	Public Class CustomerAssetSaleCollection
		Inherits EntityCollectionBase(Of CustomerAssetSaleEntity)

#Region "Class Constructors"

		''' <summary>CTor. Creates an empty collection</summary>
		Public Sub New()
			' Fetched entities are created through this factory unless a different one is supplied
			' through the factory constructor.
			MyBase.New(New CustomerAssetSaleEntityFactory())
		End Sub
		''' <summary> CTor. Creates a new collection and copies the elements specified into it</summary>
		''' <param name="initialContents">the elements to add to the new collection</param>
		Public Sub New(ByVal initialContents As IList(Of CustomerAssetSaleEntity))
			MyBase.New(New CustomerAssetSaleEntityFactory())
			' The base is set up with the factory before the initial entities are added. AddRange
			' only places them in the collection and does not save them.
			Me.AddRange(initialContents)
		End Sub	
		''' <summary>Creates a new collection and uses the per-instance factory specified in <i>entityFactoryToUse</i> </summary>
		''' <param name="entityFactoryToUse">Entityfactory to use per entity fetched.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.new(entityFactoryToUse)
		End Sub
		''' <summary>CTor. For deserialization purposes</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The Serializable attribute needs this constructor, and the base restores the
			' collection's state from info.
			MyBase.new(info, context)
		End Sub

#End Region

		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <returns>true if succeeded</returns>
		public function GetMultiManyToOne(ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity) As Boolean
			' This uses the collection's own MaxNumberOfItemsToReturn and SortClauses with no
			' filter. A page number and size of 0 leave the result unpaged.
			Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		end function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <param name="Filter">SQL based predicate to filter included entities with.</param>
		''' <returns>true if succeeded</returns>
		public function GetMultiManyToOne(ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity, ByVal Filter as IPredicateExpression) As Boolean
			' This uses the collection's limit and sort with the given Filter. A page number and
			' size of 0 leave the result unpaged.
			Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		end function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="Filter">SQL based predicate to filter included entities with.</param>
		''' <returns>true if succeeded</returns>
		public function GetMultiManyToOne(ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression, ByVal Filter as IPredicateExpression) As Boolean
			' This forwards with a page number and size of 0, which leave the result unpaged.
			Return GetMultiManyToOne(cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="Filter">SQL based predicate to filter included entities with.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded</returns>
		public Overridable function GetMultiManyToOne(ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression, ByVal Filter as IPredicateExpression, ByVal pageNumber as Int32, ByVal pageSize as Int32) As Boolean
			Dim dao as DaoClasses.CustomerAssetSaleDAO
			Dim toReturn as Boolean = False
			' Or does not short-circuit, so every instance is tested. A single instance that is
			' not Nothing is enough to route the fetch through the relation-aware DAO call below.
			toReturn = toReturn Or (Not cashAccountInstance Is Nothing)
			toReturn = toReturn Or (Not customerInstance Is Nothing)
			toReturn = toReturn Or (Not employeeInstance Is Nothing)
			toReturn = toReturn Or (Not warehouseInstance Is Nothing)
			' If no related instance is given, the call becomes a plain filtered fetch. The same
			' Filter, limit, sort and page values still apply, and no relations are passed.
			if not toReturn then
				return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The DAO fills this collection in place, so the entities it already holds are removed
			' first. When SuppressClearInGetMulti is set, the fetched entities are added to the
			' existing contents instead.
			if not Me.SuppressClearInGetMulti then
				Me.Clear()
			End If
			dao = DAOFactory.CreateCustomerAssetSaleDAO()
			' The fetch runs inside this collection's Transaction, and the DAO's result is
			' returned unchanged as this method's result.
			return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, cashAccountInstance, customerInstance, employeeInstance, warehouseInstance, pageNumber, pageSize)
		End Function

	
		''' <summary>Deletes entities from the database which match the filter. Only usable with useGeneratedDeleteQuery = false and useDeleteStoredProcedure = false, so for stored procedure/dynamic query usage</summary>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <returns>Amount of deleted entities</returns>
		Public Function DeleteMultiManyToOne(ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity) As Integer
			' The delete runs directly against the database under the collection's Transaction.
			' The collection itself is not passed to the DAO, so entities already loaded here
			' remain in it afterwards.
			Dim dao as DaoClasses.CustomerAssetSaleDAO = DAOFactory.CreateCustomerAssetSaleDAO()
			return dao.DeleteMulti(Me.Transaction, cashAccountInstance, customerInstance, employeeInstance, warehouseInstance)
		End Function
		''' <summary>Updates entities in the database, using the values by this entity, using a specified filter on which entities to update. Any value in Fields which
		''' is not marked as changed (so which still has the same value as it was fetched) will not be updated Only usable with stored procedure/dynamic sql usage.</summary>
		''' <param name="entityWithNewValues">Entity holding the new values for the fields to update.</param>
		''' <param name="cashAccountInstance">EntityCollection to match against for relation with CashAccount.</param>
		''' <param name="customerInstance">EntityCollection to match against for relation with Customer.</param>
		''' <param name="employeeInstance">EntityCollection to match against for relation with Employee.</param>
		''' <param name="warehouseInstance">EntityCollection to match against for relation with Warehouse.</param>
		''' <returns>Amount of updated entities</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CustomerAssetSaleEntity, ByVal cashAccountInstance as IEntity, ByVal customerInstance as IEntity, ByVal employeeInstance as IEntity, ByVal warehouseInstance as IEntity) As Integer
			' The collection's contents are neither used as the set of rows to update nor
			' refreshed afterwards. Only the entity with new values, the transaction and the
			' related instances reach the DAO.
			Dim dao As DaoClasses.CustomerAssetSaleDAO = DAOFactory.CreateCustomerAssetSaleDAO()
			Return dao.UpdateMulti(entityWithNewValues, Transaction, cashAccountInstance, customerInstance, employeeInstance, warehouseInstance)
		End Function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="assetInstance">EntityCollection to match against for relation with Asset.</param>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal assetInstance as IEntity) As Boolean
			' This uses the collection's limit and sort. A page number and size of 0 leave the
			' result unpaged.
			Return GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="assetInstance">EntityCollection to match against for relation with Asset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal assetInstance as IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression) As Boolean
			' This forwards with a page number and size of 0, which leave the result unpaged.
			Return GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(assetInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="assetInstance">EntityCollection to match against for relation with Asset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal assetInstance as IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression, ByVal pageNumber as Int32, ByVal pageSize as Int32) As Boolean
			' The DAO fills this collection in place, so existing entities are cleared first
			' unless SuppressClearInGetMulti is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As DaoClasses.CustomerAssetSaleDAO = DAOFactory.CreateCustomerAssetSaleDAO()
			' Unlike GetMultiManyToOne, there is no fallback to a plain fetch when assetInstance
			' is Nothing. The value goes to the DAO as given.
			Return dao.GetMultiUsingAssetCollectionViaCustomerAssetSaleDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetInstance, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="assetInstance">EntityCollection to match against for relation with Asset.</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to use, has to be build based on the targeted entity type</param>
		''' <returns>true if succeeded</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal assetInstance as IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
			' This forwards to the prefetch overload, which takes no page arguments, so a fetch
			' through this path is never paged.
			Return GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Retrieves in this CustomerAssetSaleCollection all CustomerAssetSaleEntity objects which have a related entity inside the collection. </summary>
		''' <param name="assetInstance">EntityCollection to match against for relation with Asset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="prefetchPathToUse">The Prefetch Path to use, has to be build based on the targeted entity type</param>
		''' <returns>true if succeeded</returns>
		Public Overridable Function GetMultiManyToManyUsingAssetCollectionViaCustomerAssetSaleDetail(ByVal assetInstance as IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
			' The DAO fills this collection in place, so existing entities are cleared first
			' unless SuppressClearInGetMulti is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As DaoClasses.CustomerAssetSaleDAO = DAOFactory.CreateCustomerAssetSaleDAO()
			' The prefetch path is applied to the CustomerAssetSale entities fetched into this
			' collection, within its Transaction.
			Return dao.GetMultiUsingAssetCollectionViaCustomerAssetSaleDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetInstance, prefetchPathToUse)
		End Function

	
		''' <summary>Gets all values of the field in the database, for all entities which are non-filtered along the specified filter. Mainly useful for 
		''' aggregate queries (i.e. FieldAggregateToSelect is set)</summary>
		''' <param name="selectFilter">The filter to apply for the select, which can be nothing</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <returns>The datatable with the results or nothing in case of an error.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable

			' This passes no relations and a page number and size of 0, so the select is unjoined
			' and unpaged.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)

		End Function

		''' <summary>Gets all values of the field in the database, for all entities which are non-filtered along the specified filter. Mainly useful for 
		''' aggregate queries (i.e. FieldAggregateToSelect is set)</summary>
		''' <param name="selectFilter">The filter to apply for the select, which can be nothing</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <returns>The datatable with the results or nothing in case of an error.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable

			' This passes the given relations with a page number and size of 0, which leave the
			' result unpaged.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)

		End Function

		
		''' <summary>Gets all values of the field in the database, for all entities which are non-filtered along the specified filter. Mainly useful for 
		''' aggregate queries (i.e. FieldAggregateToSelect is set)</summary>
		''' <param name="selectFilter">The filter to apply for the select, which can be nothing</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses used to sort the query result.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>The datatable with the results or nothing in case of an error.</returns>
		''' <remarks>This method exists to enabled retrieval for aggregate values executed with this adapter class.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As DataTable
			' This method is Shared, so there is no collection instance and no Transaction is
			' passed. The query does not join any transaction a collection holds. The DAO takes
			' the limit and sort before the filter, which differs from this method's parameter
			' order.
			Dim dao as DaoClasses.CustomerAssetSaleDAO = DAOFactory.CreateCustomerAssetSaleDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		#Region "GetScalar using FieldIndex"
			''' <summary>Retrieves a scalar value.</summary>
			''' <param name="fieldIndex">Index into field collection for field to retrieve the aggregate of. When the field is part of a related
			''' entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex points to a field in the entity where this
			''' collection is based on, a relation is not necessary.</param>
			''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
			''' <returns>the value resulting from the scalar query execution or nothing in case of an error.</returns>
			''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryExecutionException">When something fails.</exception>
			''' <remarks>When the field is part of a related entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex 
			''' points to a field in the entity where this collection is based on, a relation is not necessary.<br/><br/>
			''' Due to the nature of scalar queries, the Sortclauses specified in the collection will be ignored.</remarks>
			Public Function GetScalar(ByVal fieldIndex As CustomerAssetSaleFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
				' No expression, filter, relations or group-by is passed, so the aggregate covers
				' every row of this entity.
				Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
			End Function


			''' <summary>Retrieves a scalar value.</summary>
			''' <param name="fieldIndex">Index into field collection for field to retrieve the aggregate of. When the field is part of a related
			''' entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex points to a field in the entity where this
			''' collection is based on, a relation is not necessary.</param>
			''' <param name="expressionToExecute">The expression which will produce the actual value to aggregate upon. When nothing, the field specified
			''' in fieldindex will be used as 'the' field to aggregate on.</param>
			''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
			''' <returns>the value resulting from the scalar query execution or nothing in case of an error.</returns>
			''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryExecutionException">When something fails.</exception>
			''' <remarks>When the field is part of a related entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex 
			''' points to a field in the entity where this collection is based on, a relation is not necessary.<br/><br/>
			''' Due to the nature of scalar queries, the Sortclauses specified in the collection will be ignored.</remarks>
			Public Function GetScalar(ByVal fieldIndex As CustomerAssetSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
				' No filter, relations or group-by is passed, so the aggregate covers every row.
				Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
			End Function

			''' <summary>Retrieves a scalar value.</summary>
			''' <param name="fieldIndex">Index into field collection for field to retrieve the aggregate of. When the field is part of a related
			''' entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex points to a field in the entity where this
			''' collection is based on, a relation is not necessary.</param>
			''' <param name="expressionToExecute">The expression which will produce the actual value to aggregate upon. When nothing, the field specified
			''' in fieldindex will be used as 'the' field to aggregate on.</param>
			''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
			''' <param name="Filter">Predicate to filter the entities to aggregate on</param>
			''' <returns>the value resulting from the scalar query execution or nothing in case of an error.</returns>
			''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryExecutionException">When something fails.</exception>
			''' <remarks>When the field is part of a related entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex 
			''' points to a field in the entity where this collection is based on, a relation is not necessary.<br/><br/>
			''' Due to the nature of scalar queries, the Sortclauses specified in the collection will be ignored.</remarks>
			Public Function GetScalar(ByVal fieldIndex As CustomerAssetSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
				' Relations and group-by are Nothing, so the filter can only be combined with
				' fields reachable without a join.
				Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
			End Function

			''' <summary>Retrieves a scalar value.</summary>
			''' <param name="fieldIndex">Index into field collection for field to retrieve the aggregate of. When the field is part of a related
			''' entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex points to a field in the entity where this
			''' collection is based on, a relation is not necessary.</param>
			''' <param name="expressionToExecute">The expression which will produce the actual value to aggregate upon. When nothing, the field specified
			''' in fieldindex will be used as 'the' field to aggregate on.</param>
			''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
			''' <param name="Filter">Predicate to filter the entities to aggregate on</param>
			''' <param name="groupByClause">GroupBy collection to group the values.</param>
			''' <returns>the value resulting from the scalar query execution or nothing in case of an error.</returns>
			''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryExecutionException">When something fails.</exception>
			''' <remarks>When the field is part of a related entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex 
			''' points to a field in the entity where this collection is based on, a relation is not necessary.<br/><br/>
			''' Due to the nature of scalar queries, the Sortclauses specified in the collection will be ignored.</remarks>
			Public Function GetScalar(ByVal fieldIndex As CustomerAssetSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
				' Relations are Nothing here. Only the full overload lets the caller supply a
				' join.
				Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
			End Function

			''' <summary>Retrieves a scalar value.</summary>
			''' <param name="fieldIndex">Index into field collection for field to retrieve the aggregate of. When the field is part of a related
			''' entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex points to a field in the entity where this
			''' collection is based on, a relation is not necessary.</param>
			''' <param name="expressionToExecute">The expression which will produce the actual value to aggregate upon. When nothing, the field specified
			''' in fieldindex will be used as 'the' field to aggregate on.</param>
			''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
			''' <param name="Filter">Predicate to filter the entities to aggregate on</param>
			''' <param name="relations">RelationCollection which runs from this entity to the entity containing the field specified in fieldindex. Otherwise
			''' a filter is constructed using 'exists' predicate. When the target field is in this entity, you can leave relations to nothing.</param>
			''' <param name="groupByClause">GroupBy collection to group the values.</param>
			''' <returns>the value resulting from the scalar query execution or nothing in case of an error.</returns>
			''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryExecutionException">When something fails.</exception>
			''' <remarks>When the field is part of a related entity, the relation to that entity has to be defined on the resultset returned. If the fieldindex 
			''' points to a field in the entity where this collection is based on, a relation is not necessary.<br/><br/>
			''' Due to the nature of scalar queries, the Sortclauses specified in the collection will be ignored.</remarks>
			Public Overridable Function GetScalar(ByVal fieldIndex As CustomerAssetSaleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
				Dim dao as DaoClasses.CustomerAssetSaleDAO
				' This is a one-field set, so the scalar query selects exactly one column.
				Dim fields As New EntityFields(1)
				fields(0) = EntityFieldFactory.Create(fieldIndex)
				' The caller's expression replaces the field's own only when one is given or when
				' the field has none. Passing Nothing therefore never clears an expression already
				' on the field. For example, if the field carries expression E and the caller
				' passes Nothing, E stays; if the caller passes X, X is used.
				if fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
					fields(0).ExpressionToApply = expressionToExecute
				End If
				' The same rule applies to the aggregate. For example, if the field already has
				' Sum and the caller passes None, Sum stays; if the caller passes Count, Count
				' replaces it.
				if fields(0).AggregateFunctionToApply =  AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
					fields(0).AggregateFunctionToApply = aggregateToApply
				End If

				dao = DAOFactory.CreateCustomerAssetSaleDAO()
				' The collection's SortClauses are not passed, but its Transaction is. Relations
				' and groupByClause go through exactly as the caller supplied them.
				return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
			End Function

		#End Region	

#Region "Infrastructure - Factory methods"

		''' <summary>
		''' The base collection calls this hook to obtain its DAO for its own fetch, save and delete
		''' operations.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerAssetSaleDAO()
		End Function

		''' <summary>
		''' Transactions that the base collection creates use the given isolation level and name.
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

#End Region

	End Class
End Namespace
