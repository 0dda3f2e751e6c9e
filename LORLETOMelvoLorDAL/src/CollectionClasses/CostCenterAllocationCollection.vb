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
	''' <summary>Collection class for entities of the type 'CostCenterAllocationEntity'</summary>
	<Serializable()> _
	Public Partial Class CostCenterAllocationCollection
		Inherits EntityCollectionBase(Of CostCenterAllocationEntity)

#Region "Class Constants"
#End Region

		''' <summary>CTor. Creates an empty collection of type 'CostCenterAllocationEntity'. 
		''' </summary>
		Public Sub New()
			' The default factory sets which entity type the collection creates when it builds new
			' items itself.
			MyBase.New(New CostCenterAllocationEntityFactory())
		End Sub

		''' <summary>CTor. Creates a collection of type 'CostCenterAllocationEntity', containing the entity objects passed in.</summary>
		''' <param name="initialContents">Contains a list of entities which will be set inside the collection by reference.</param>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of CostCenterAllocationEntity))
			MyBase.New(New CostCenterAllocationEntityFactory())
			' The entities in initialContents are added by reference, so they are shared with the
			' caller's list.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates an empty collection of type 'CostCenterAllocationEntity'</summary>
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

		''' <summary>Fetches in the entities related to this collection using a many-to-one relation. </summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="costCenterInstance">Instance to load from</param>
		''' <returns>true if Account object gets fetched by this call, false if it was already available or if retrieval failed.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity) As Boolean
			' This overload uses the collection's own MaxNumberOfItemsToReturn and SortClauses,
			' with no extra filter and no paging.
			Return Me.GetMultiManyToOne(accountInstance, costCenterInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Fetches in the entities related to this collection using a many-to-one relation. </summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="costCenterInstance">Instance to load from</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>true if Account object gets fetched by this call, false if it was already available or if retrieval failed.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' This overload uses the same defaults as the one above but passes the caller's filter
			' through unchanged.
			Return Me.GetMultiManyToOne(accountInstance, costCenterInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Fetches in the entities related to this collection using a many-to-one relation. </summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="costCenterInstance">Instance to load from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>true if Account object gets fetched by this call, false if it was already available or if retrieval failed.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Zero for page number and page size requests no paging here.
			Return Me.GetMultiManyToOne(accountInstance, costCenterInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Fetches in the entities related to this collection using a many-to-one relation. </summary>
		''' <param name="accountInstance">Instance to load from</param>
		''' <param name="costCenterInstance">Instance to load from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="pageNumber">The page number to retrieve. Pagenumber is 1 based, so the first page to retrieve, is page 1, not 0</param>
		''' <param name="pageSize">The page size of the page to retrieve. The main purpose of the pageSize parameter is to allow developers to
		''' be free in the choice for the page size, however at the same time making it possible to use query caching (which is impossible with 
		''' PostgreSQL if you don't supply a pageSize and pageNumber so the resultset is complete. The vast majority of the .NET data frameworks
		''' anno 2008 always page. So to support developers in this fetch limitiation, ORMSupportClasses doesn't allow a pageNumber without a pageSize.
		''' if only a pageSize is supplied, a pageNumber of 1 is assumed.</param>
		''' <returns>true if Account object gets fetched by this call, false if it was already available or if retrieval failed.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			Dim toReturn As Boolean = False
			Dim dao As CostCenterAllocationDAO = nothing
			Dim useFilter As Boolean = False
			' Either instance may be Nothing. One set instance is enough to take the related-fetch
			' path below.
			useFilter = useFilter Or (Not accountInstance Is Nothing)
			useFilter = useFilter Or (Not costCenterInstance Is Nothing)
			' With neither related instance given there is nothing to relate to, so the call falls
			' back to a plain filtered fetch with no relations. This method does no clearing of
			' its own on that path before delegating.
			If useFilter = False Then
				toReturn = Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
				Return toReturn
			End If
			' Previously loaded entities are dropped before the DAO fills this collection, unless
			' SuppressClearInGetMulti is set. With it set, fetched rows are added to what is
			' already held.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			dao = DAOFactory.CreateCostCenterAllocationDAO()
			' This collection is passed as the target to fill, together with its factory and
			' transaction. Both related instances go along as given, including a Nothing one.
			toReturn = dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, costCenterInstance, pageNumber, pageSize)

			' The Boolean comes straight from the DAO. Per the summary, false can mean the data
			' was already there as well as a failed retrieval.
			Return toReturn
		End Function
#End Region

#Region "DeleteMulti methods"
		''' <summary>Deletes entities related to this collection through a many-to-one relationship </summary>
		''' <param name="accountInstance">Instance to delete from</param>
		''' <param name="costCenterInstance">Instance to delete from</param>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity) As Int32
			Dim dao As CostCenterAllocationDAO = DAOFactory.CreateCostCenterAllocationDAO()
			' Both instances go to the DAO as given. There is no both-Nothing fallback like the
			' one in GetMultiManyToOne. Only the transaction and the instances are passed, not
			' this collection, so its in-memory contents are not handed to the delete.
			Return dao.DeleteMulti(Me.Transaction, accountInstance, costCenterInstance)	
		End Function
#End Region

#Region "UpdateMulti methods"

		''' <summary>Updates a set of entities of type 'CostCenterAllocationEntity' with one-on relations (so including one-to-one relations) to another related entity.</summary>
		''' <param name="entityWithNewValues">The current contents of the fields of this entity will be used to update the matching records. Fields which aren't dirty will also be updated.</param>
		''' <param name="accountInstance">Entity instance which is related to entities of this collection and which will be updated</param>
		''' <param name="costCenterInstance">Entity instance which is related to entities of this collection and which will be updated</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CostCenterAllocationEntity, ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity) As Int32
			Dim dao As CostCenterAllocationDAO = DAOFactory.CreateCostCenterAllocationDAO()
			' Per the summary, every field of entityWithNewValues is written to each matching row,
			' dirty or not. Set all its fields to the intended values first. The returned count
			' comes straight from the DAO, and this collection's loaded entities are not passed
			' in.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, costCenterInstance)		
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
			Return CostCenterAllocationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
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
			Return CostCenterAllocationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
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
			Dim dao As CostCenterAllocationDAO = Nothing
			dao = DAOFactory.CreateCostCenterAllocationDAO()
			' The DAO's argument order puts the limit and sort before the filter. The method is
			' Shared, so no collection transaction applies.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End Region

#Region "GetScalar methods"

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterAllocationFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no filter, the aggregate covers every allocation row.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterAllocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterAllocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <param name="groupByClause">group by clause object</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CostCenterAllocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations is Nothing here. Use the six-argument overload when the filter or grouping
			' refers to Account or CostCenter fields.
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
		Public Overridable Function GetScalar(ByVal fieldIndex As CostCenterAllocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' This one-slot field set makes the query return a single column.
			Dim fields As IEntityFields = New EntityFields(1)
			Dim dao As CostCenterAllocationDAO = Nothing

			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field may already carry its own expression. It is replaced only when it has none
			' or the caller supplies one, so Nothing keeps the built-in one.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A caller aggregate of None keeps any aggregate the field already has, and any other
			' value replaces it. Example: preset Sum plus None runs Sum, and preset Sum plus Max
			' runs Max.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			
			dao = DAOFactory.CreateCostCenterAllocationDAO()
			' The collection's current transaction is used, so the aggregate runs inside it when
			' one is attached.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

#Region "Custom Collection generation methods"
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class uses this so its generic code reaches the allocation entity.
			return DAOFactory.CreateCostCenterAllocationDAO()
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
