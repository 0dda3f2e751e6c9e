Imports System.Collections
Imports System.Data.Common
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access.NET20

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Namespace CollectionClasses
	''' <summary>Collection class for entities of the type 'CostCenterEntity'</summary>
	<Serializable()> _
	Public Partial Class CostCenterCollection
		Inherits EntityCollectionBase(Of CostCenterEntity)

#Region "Class Constants"
#End Region

		''' <summary>CTor. Creates an empty collection of type 'CostCenterEntity'. 
		''' </summary>
		Public Sub New()
			MyBase.New(New CostCenterEntityFactory())
		End Sub

		''' <summary>CTor. Creates a collection of type 'CostCenterEntity', containing the entity objects passed in.</summary>
		''' <param name="initialContents">Contains a list of entities which will be set inside the collection by reference.</param>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of CostCenterEntity))
			' The entities in initialContents are added by reference, so they are shared with the
			' caller's list.
			MyBase.New(New CostCenterEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates an empty collection of type 'CostCenterEntity'</summary>
		''' <param name="entityFactoryToUse">The entity factory to use to create new entities which will be added to the collection.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)		
			' A factory passed in replaces the default for entities the collection creates.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor, hidden.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The Serializable attribute needs this constructor to rebuild the collection on
			' deserialization.
			MyBase.New(info, context)
		End Sub

#Region "Custom Code"

#End Region

#Region "GetMulti methods"

		''' <summary>Fetches in the entities related to entities in this collection using a many-to-many relation, with this collection as the source collection</summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <returns>true if CostCenter objects get fetched by this call, false if they were already available or if retrieval failed.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(ByVal accountInstance As IEntity) As Boolean
			' This overload uses the collection's own MaxNumberOfItemsToReturn and SortClauses,
			' with zero page values so nothing is paged.
			Return Me.GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Fetches in the entities related to entities in this collection using a many-to-many relation, with this collection as the source collection</summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <returns>true if CostCenter objects get fetched by this call, false if they were already available or if retrieval failed.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero for page number and page size keeps the fetch unpaged.
			Return Me.GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fetches in the entities related to entities in this collection using a many-to-many relation, with this collection as the source collection</summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="pageNumber">The page number to retrieve. Pagenumber is 1 based, so the first page to retrieve, is page 1, not 0</param>
		''' <param name="pageSize">The page size of the page to retrieve. The main purpose of the pageSize parameter is to allow developers to
		''' be free in the choice for the page size, however at the same time making it possible to use query caching (which is impossible with 
		''' PostgreSQL if you don't supply a pageSize and pageNumber so the resultset is complete. The vast majority of the .NET data frameworks
		''' anno 2008 always page. So to support developers in this fetch limitiation, ORMSupportClasses doesn't allow a pageNumber without a pageSize.
		''' if only a pageSize is supplied, a pageNumber of 1 is assumed.</param>
		''' <returns>true if CostCenter objects get fetched by this call, false if they were already available or if retrieval failed.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' Unless SuppressClearInGetMulti is set, earlier contents are removed so the
			' collection holds only this fetch's cost centers. With it set, results are appended.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CostCenterDAO = DAOFactory.CreateCostCenterDAO()
			' Cost centers are reached from accountInstance through the allocation rows that link
			' the two. This collection is filled in place, using its factory and transaction.
			Return dao.GetMultiUsingAccountCollectionViaCostCenterAllocation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fetches in the entities related to entities in this collection using a many-to-many relation, with this collection as the source collection</summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="prefetchPathToUse">The paths to prefetch on the related end of the m:n relation.</param>
		''' <returns>true if CostCenter objects get fetched by this call, false if they were already available or if retrieval failed.</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This overload defaults the limit and sort to the collection's own settings and adds
			' the prefetch path.
			Return Me.GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Fetches in the entities related to entities in this collection using a many-to-many relation, with this collection as the source collection</summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="prefetchPathToUse">The paths to prefetch on the related end of the m:n relation.</param>
		''' <returns>true if CostCenter objects get fetched by this call, false if they were already available or if retrieval failed.</returns>
		''' <remarks>The paths to prefetch are used to specify 
		''' which 'neighbouring' data to fetch with this call. It is only useful if you also want to use GetMulti with the same collection. 
		''' GetMulti does its own fetching. So only specifying paths is actually futile because a GetMulti which uses the same collection 
		''' will always use the its own fetch. This overload is provided to be consistent throughout all frameworks which support
		''' prefetch paths. </remarks>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaCostCenterAllocation(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Unless SuppressClearInGetMulti is set, existing contents are removed first. With it
			' set, results are added to the current items.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CostCenterDAO = DAOFactory.CreateCostCenterDAO()
			' This variant takes a prefetch path but no paging values, so all linked cost centers
			' up to the limit are loaded together with the related data the path names.
			Return dao.GetMultiUsingAccountCollectionViaCostCenterAllocation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

#End Region

#Region "GetMultiAsDataTable methods"

		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods for more options to join with other tables.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Zero page values mean an unpaged fetch capped only by maxNumberOfItemsToReturn.
			Return CostCenterCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="relations">The set of relations to join to the main table which will contain the target entity of the collection.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field not mentioned in excludedIncludedFields 
		''' this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods without the excludedIncludedFields parameter to avoid this join.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return CostCenterCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="relations">The set of relations to join to the main table which will contain the target entity of the collection.</param>
		''' <param name="pageNumber">The page number to retrieve. Pagenumber is 1 based, so the first page to retrieve, is page 1, not 0</param>
		''' <param name="pageSize">The page size of the page to retrieve. The main purpose of the pageSize parameter is to allow developers to
		''' be free in the choice for the page size, however at the same time making it possible to use query caching (which is impossible with 
		''' PostgreSQL if you don't supply a pageSize and pageNumber so the resultset is complete. The vast majority of the .NET data frameworks
		''' anno 2008 always page. So to support developers in this fetch limitiation, ORMSupportClasses doesn't allow a pageNumber without a pageSize.
		''' if only a pageSize is supplied, a pageNumber of 1 is assumed.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field not mentioned in excludedIncludedFields 
		''' this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods without the excludedIncludedFields parameter to avoid this join.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As CostCenterDAO = Nothing
			dao = DAOFactory.CreateCostCenterDAO()
			' The DAO takes the limit and sort before the filter. The method is Shared, so no
			' collection transaction applies.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End Region

#Region "GetScalar methods"

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no filter, the aggregate covers every cost center row.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <param name="groupByClause">group by clause object</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations is Nothing here. Filters or groupings on related-table fields need the
			' six-argument overload.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <param name="relations">RelationCollection to execute this query with. Is needed when the filter contains fields not present in the main table 
		''' of this entity.</param>
		''' <param name="groupByClause">group by clause object</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As CostCenterFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' This one-slot field set makes the query return exactly one column.
			Dim fields As IEntityFields = New EntityFields(1)
			Dim dao As CostCenterDAO = Nothing

			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An existing expression on the field is kept when the caller passes Nothing, and
			' replaced when the caller passes one.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A caller aggregate of None keeps the field's preset aggregate. Example: preset Count
			' plus None runs Count, and preset Count plus Min runs Min.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			
			dao = DAOFactory.CreateCostCenterDAO()
			' The collection's current transaction is passed, so the aggregate runs inside it when
			' one is attached.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

#Region "Custom Collection generation methods"
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class uses this so its generic code reaches the cost center entity.
			return DAOFactory.CreateCostCenterDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started through the base class are built here.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region
	End Class
End Namespace
