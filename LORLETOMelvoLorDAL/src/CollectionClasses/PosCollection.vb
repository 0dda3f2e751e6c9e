Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses
	''' <summary>Collection class for working with EntityCollection objects</summary>
	<Serializable()> _
	Public Class PosCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.PosEntity)


		Public Sub New()
			' The factory given to the base here is the one the fetches below hand to the DAO as
			' EntityFactoryToUse, so it fixes the entity type built for each fetched sale.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.PosEntityFactory)
		End Sub


		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.PosEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.PosEntityFactory)
			' Entities are added only after the base has been set up with its factory, so the
			' supplied list joins a fully set-up collection.
			Me.AddRange(initialContents)
		End Sub


		''' <summary>
		''' Lets a caller supply a different factory. Every fetch here that passes
		''' EntityFactoryToUse, including the many-to-many ones, then builds its entities with it.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>CTor for serialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Needed to deserialize this <Serializable()> type. All state is restored by the base
			' constructor.
			MyBase.new(info, context)
		End Sub


        ''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity.</summary>
		Public Function GetMultiManyToOne(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses, no filter,
			' and 0 for page number and page size.
			Return GetMultiManyToOne(customerInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)

		End Function

        ''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity.</summary>
		Public Function GetMultiManyToOne(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean

			' Same as the two-entity overload, but with the caller's filter added to the customer
			' or warehouse match.
			Return GetMultiManyToOne(customerInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)

		End Function

        ''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity.</summary>
		Public Function GetMultiManyToOne(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean

			' Page number and page size are passed as 0. Callers who need a page must use the
			' seven-argument overload.
			Return GetMultiManyToOne(customerInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)

		End Function

        ''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity. When no related entity is specified, a normal filtered fetch is done.</summary>
		Public Overridable Function GetMultiManyToOne(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Setting either the customer or the warehouse instance is enough to take the DAO
			' path. The other one may stay Nothing.
			Dim hasRelation As Boolean = False

			hasRelation = hasRelation Or (customerInstance IsNot Nothing)
			hasRelation = hasRelation Or (warehouseInstance IsNot Nothing)

			' With both instances Nothing, the call falls back to an ordinary filtered fetch with
			' no relations, instead of matching nothing.
			If Not hasRelation Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' Unless SuppressClearInGetMulti is set, the current contents are dropped first, so
			' the fetched sales replace them. With it set, the collection is not emptied before
			' the fetch.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			' The DAO fills Me directly, using the collection's Transaction and factory. Its
			' Boolean result is returned unchanged.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, customerInstance, warehouseInstance, pageNumber, pageSize)

		End Function
        ''' <summary>Deletes in bulk all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity.</summary>
    	Public Function DeleteMultiManyToOne(ByVal customerInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			' This works against the database only. Nothing here removes sales already held in
			' this collection, so they can still be listed after their rows are deleted.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			Return dao.DeleteMulti(Me.Transaction, customerInstance, warehouseInstance)
		End Function


		''' <summary>Updates in bulk all entities of type 'PosEntity' which are related to the specified customer and/or warehouse entity.</summary>
    	Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.PosEntity, ByVal customerInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			' Values set on entityWithNewValues are written to every matching sale row. Entities
			' already in this collection are not refreshed.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, customerInstance, warehouseInstance)
		End Function


		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to InventoryItemEntity using the relations: PosEntity->Posdetail->InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.

			Return GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to InventoryItemEntity using the relations: PosEntity->Posdetail->InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.

			Return GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to InventoryItemEntity using the relations: PosEntity->Posdetail->InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.
			If Not Me.SuppressClearInGetMulti Then
				' The collection is emptied before the fetch unless SuppressClearInGetMulti is
				' set, the same rule as on the many-to-one path.
				Me.Clear()
			End If

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			' Unlike GetMultiManyToOne, there is no Nothing check or fallback here, so
			' inventoryItemInstance reaches the DAO exactly as given. Sales are matched through
			' their Posdetail rows, and no extra filter can be supplied.
			Return dao.GetMultiUsingInventoryItemCollectionViaPosdetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via a many-to-many relation in the hierarchy pointing from PosEntity to InventoryItemEntity, using the relations: PosEntity->Posdetail->InventoryItemEntity</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Resolves to the four-argument overload with a prefetch path. That path takes no page
			' number or page size, so the result is never paged.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via a many-to-many relation in the hierarchy pointing from PosEntity to InventoryItemEntity, using the relations: PosEntity->Posdetail->InventoryItemEntity</summary>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaPosdetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection is emptied before the fetch unless SuppressClearInGetMulti is set,
			' the same rule as the paged variant.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()

			' The DAO also receives prefetchPathToUse, so the entities it names are fetched along
			' with the sales. The limit and sort clauses are still applied.
			Return dao.GetMultiUsingInventoryItemCollectionViaPosdetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to PaymentTypeEntity using the relations: PosEntity->PospaymentDetail->PaymentTypeEntity</summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.

			Return GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to PaymentTypeEntity using the relations: PosEntity->PospaymentDetail->PaymentTypeEntity</summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.

			Return GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via many-to-many relations in the hierarchy pointing from PosEntity to PaymentTypeEntity using the relations: PosEntity->PospaymentDetail->PaymentTypeEntity</summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' fetch list with fetch limit, sort clauses and pageNumber to fetch as specified.
			If Not Me.SuppressClearInGetMulti Then
				' The collection is emptied before the fetch unless SuppressClearInGetMulti is
				' set, the same rule as on the many-to-one path.
				Me.Clear()
			End If

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			' There is no Nothing check on paymentTypeInstance, so it reaches the DAO as given.
			' Sales are matched through their PospaymentDetail rows, and no extra filter can be
			' supplied.
			Return dao.GetMultiUsingPaymentTypeCollectionViaPospaymentDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via a many-to-many relation in the hierarchy pointing from PosEntity to PaymentTypeEntity, using the relations: PosEntity->PospaymentDetail->PaymentTypeEntity</summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Resolves to the four-argument overload with a prefetch path. That path takes no page
			' number or page size, so the result is never paged.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this collection all entities of type 'PosEntity' which are related to the specified entity via a many-to-many relation in the hierarchy pointing from PosEntity to PaymentTypeEntity, using the relations: PosEntity->PospaymentDetail->PaymentTypeEntity</summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaPospaymentDetail(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection is emptied before the fetch unless SuppressClearInGetMulti is set,
			' the same rule as the paged variant.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()

			' The DAO also receives prefetchPathToUse, so the entities it names are fetched along
			' with the sales. The limit and sort clauses are still applied.
			Return dao.GetMultiUsingPaymentTypeCollectionViaPospaymentDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function


		''' <summary> Gets all entities matching the filter specified in bulk, and returns the result of the query executed as a DataTable instance.</summary>
		''' <param name="selectFilter">Predicate expression which will be used as the filter of the Select query which will be executed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When using paging, this value indicates the page size. </param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <returns>A DataTable instance containing the datarows produced by the specified query.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
		
			' Shared, so no collection Transaction applies. No relations are walked and 0 is
			' passed for paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)

		End Function

		''' <summary> Gets all entities matching the filter specified in bulk, and returns the result of the query executed as a DataTable instance.</summary>
		''' <param name="selectFilter">Predicate expression which will be used as the filter of the Select query which will be executed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When using paging, this value indicates the page size. </param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <returns>A DataTable instance containing the datarows produced by the specified query.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
		
			' Relations let the filter reference joined entities such as customer or warehouse.
			' Paging is still passed as 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)

		End Function

		''' <summary> Gets all entities which match the filter and which match the relations specified, in bulk, and returns the result of the query executed as a 
		''' DataTable instance.</summary>
		''' <param name="selectFilter">Predicate expression which will be used as the filter of the Select query which will be executed.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When using paging, this value indicates the page size. </param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <returns>A DataTable instance containing the datarows produced by the specified query.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			' The DAO expects the limit and sort clauses before the filter, which is a different
			' order from this method's parameters, so keep the mapping when editing. No
			' transaction is passed.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves the value of a function which is executed on the field specified, and returns this value as result.</summary>
		''' <param name="fieldIndex">Index of the field in the list of fields managed by this class.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field value.</param>
		''' <returns>The value of executing the specified aggregate function on value of the specified field.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As PosFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Expression, filter, relations and grouping are all Nothing, so the aggregate covers
			' every sale row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Retrieves the value of a function which is executed on the field specified, and returns this value as result.</summary>
		''' <param name="fieldIndex">Index of the field in the list of fields managed by this class.</param>
		''' <param name="expressionToExecute">Expression to execute, which should result in a field object or a function call</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field value.</param>
		''' <returns>The value of executing the specified aggregate function on the result of the expression specified.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As PosFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' No filter is passed, so the aggregate over the expression covers every sale row.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Retrieves the value of a function which is executed on the field specified, and returns this value as result. The field value is
		''' aggregated over the set of rows which is the result of the filter specified.</summary>
		''' <param name="fieldIndex">Index of the field in the list of fields managed by this class.</param>
		''' <param name="expressionToExecute">Expression to execute, which should result in a field object or a function call</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field value.</param>
		''' <param name="Filter">Predicate expression to apply during retrieval, or Nothing if no filter is used.</param>
		''' <returns>The value of executing the specified aggregate function on the result of the expression specified.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As PosFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			' Relations are Nothing, so a filter that needs a join must go through the
			' six-argument overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary> Retrieves the value of a function which is executed on the field specified, and returns this value as result. The field value is
		''' aggregated over the set of rows which is the result of the filter specified.</summary>
		''' <param name="fieldIndex">Index of the field in the list of fields managed by this class.</param>
		''' <param name="expressionToExecute">Expression to execute, which should result in a field object or a function call</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field value.</param>
		''' <param name="Filter">Predicate expression to apply during retrieval, or Nothing if no filter is used.</param>
		''' <param name="groupByClause">GROUP BY clause elements to achieve grouping of query results.</param>
		''' <returns>The value of executing the specified aggregate function on the result of the expression specified.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As PosFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations are passed as Nothing while the grouping is kept. With a grouping, the
			' result is still returned as a single Object.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary> Retrieves the value of a function which is executed on the field specified, and returns this value as result. The field value is
		''' aggregated over the set of rows which is the result of the filter specified over the related entities through the relations specified.</summary>
		''' <param name="fieldIndex">Index of the field in the list of fields managed by this class.</param>
		''' <param name="expressionToExecute">Expression to execute, which should result in a field object or a function call</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field value.</param>
		''' <param name="Filter">Predicate expression to apply during retrieval, or Nothing if no filter is used.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <param name="groupByClause">GROUP BY clause elements to achieve grouping of query results.</param>
		''' <returns>The value of executing the specified aggregate function on value of the specified field.</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As PosFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' create entityfields object and assign the fieldIndex's field.
			Dim entityFields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			' Only one field is queried, in slot 0 of a one-slot EntityFields, so the scalar comes
			' from that single column.
			entityFields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field keeps its own expression unless the caller passes one. A field with no
			' expression takes expressionToExecute even when that is Nothing, so the raw column is
			' aggregated.
			If entityFields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				entityFields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule. An aggregate already set on the field survives
			' a call with AggregateFunction.None, and any other value replaces it. For example, a
			' field preset to Sum still sums when asked with None, but returns the maximum when
			' asked with Max.
			if entityFields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
                entityFields(0).AggregateFunctionToApply = aggregateToApply
            end if
			
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PosDAO = DAOFactory.CreatePosDAO()
			' The scalar query runs in the collection's Transaction, so it takes part in any
			' transaction the collection is enlisted in.
			Return dao.GetScalar(entityFields, Me.Transaction, Filter, relations, groupByClause)
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' The base class obtains its DAO through this method, so it must return the DAO for
			' Pos and not for any other entity.
			Return DAOFactory.CreatePosDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' The isolation level and name are passed unchanged to the project's Transaction
			' class.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
