Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace CollectionClasses

	''' <summary>Collection class for storing and retrieving <see cref="PurchaseCostTypeEntity"></see> objects. <br/><br/></summary>
	<Serializable()> _
	Public Class PurchaseCostTypeCollection
		Inherits EntityCollectionBase(Of PurchaseCostTypeEntity)

		''' <summary>CTor</summary>
		Public Sub New()
			' PurchaseCostTypeEntityFactory is what every GetMulti here uses, through
			' EntityFactoryToUse, to build fetched entities.
			MyBase.New(New PurchaseCostTypeEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal initialContents As IList(Of PurchaseCostTypeEntity))
			' The factory is fixed to PurchaseCostTypeEntityFactory whatever the initial contents
			' are.
			MyBase.New(new PurchaseCostTypeEntityFactory())
			' The given entities are added after the base is set up, so the factory is already in
			' place.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The supplied factory builds every entity created by later fetches on this
			' collection.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Needed by the binary formatter to rebuild the collection. The base restores the
			' state it serialized.
			MyBase.New(info, context)
		End Sub

#Region "Custom CollectionClass Code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomCollectionClassCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Class Method Declarations"

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields.</summary>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean

			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses with no extra
			' filter. Page number and size 0 request no paging.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields.</summary>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

			' Same defaults as above, with the caller's filter added. Page number and size 0
			' request no paging.
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields.</summary>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

			' Page number and size 0 request no paging.
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields.</summary>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim dao as PurchaseCostTypeDAO
			Dim wasSuccesful As Boolean = False

			' wasSuccesful starts False, so this is True only when an account instance is given.
			' With Nothing, the fetch runs without the relation to the account.
			wasSuccesful = wasSuccesful Or (Not (accountInstance Is Nothing))
			If(Not wasSuccesful) Then
				' With no account instance this becomes a plain filtered fetch: no relations and
				' the same paging values. The clear step below does not run on this path.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' When SuppressClearInGetMulti is set, fetched entities are added to what the
			' collection already holds. Otherwise the earlier contents are cleared before the
			' database is queried, so a failing fetch still leaves the collection empty.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			dao = DAOFactory.CreatePurchaseCostTypeDAO()
			' The collection passes itself as the target to fill, so results land in this
			' instance. Me.Transaction is passed along, so the read joins any transaction the
			' collection takes part in.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Deletes a set of PurchaseCostTypeEntity objects from the persistent storage, based on the current set filter in the fields.</summary>
		''' <param name="accountInstance">IEntity instance used to find the related objects to delete</param>
		''' <returns>amount of objects deleted</returns>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()
			' Deletes rows in the database through the relation to the account. Entities already
			' held in this collection are not removed or marked by this call. Returns the number
			' of rows the DAO reports as deleted.
			Return dao.DeleteMulti(Me.Transaction, accountInstance)
		End Function

		''' <summary>Updates in bulk a set of PurchaseCostTypeEntity objects in the persistent storage, based on the current set filter in the entityWithNewValues entity.</summary>
		''' <param name="entityWithNewValues">The values for the fields of this entity are read and used for the update action. Only fields changed (or set) will be updated.</param>
		''' <param name="accountInstance">IEntity instance used to find the related objects to update</param>
		''' <returns>amount of objects affected</returns>
		''' <remarks>The relation specified by the accountInstance filter will always be used for the update.</remarks>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PurchaseCostTypeEntity, ByVal accountInstance As IEntity) As Integer
			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()
			' Only fields changed or set on entityWithNewValues are written. The rows affected are
			' those related to accountInstance. Entities held in this collection keep their old
			' values after the update.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity) As Boolean
			' Loads purchase cost types linked to the currency through the PurchaseCost m:n
			' relation. Uses the collection's own limit and sort, without paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi page enabled Multi for this collection class using a many-to-many relation.<br/>The resultset is sorted according to the properties m_maxNumberOfItemsToReturn and the ISortExpression.</summary>
		''' <remarks>Roles used: PurchaseCost (m:n)</remarks>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing happens before the DAO call. If the fetch throws, the earlier contents are
			' already gone unless SuppressClearInGetMulti is set.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			' The currency instance is passed as given. The DAO resolves the PurchaseCost relation
			' and fills this collection with the entity factory it uses.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn. It will also specify an eventual prefetch path to use.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch overloads take no page arguments. Paging and prefetching are reached
			' through separate overloads.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses. It will use the specified prefetch path</summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clear rule as the paged overload: contents are dropped before the fetch unless
			' SuppressClearInGetMulti is set.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn.</summary>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses</summary>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi page enabled Multi for this collection class using a many-to-many relation.<br/>The resultset is sorted according to the properties m_maxNumberOfItemsToReturn and the ISortExpression.</summary>
		''' <remarks>Roles used: PurchaseCost (m:n)</remarks>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Contents are dropped before the fetch unless SuppressClearInGetMulti is set. A
			' failing fetch leaves the collection empty.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn. It will also specify an eventual prefetch path to use.</summary>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses. It will use the specified prefetch path</summary>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clear rule as the paged overload for purchases.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn.</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a multi page enabled Multi for this collection class using a many-to-many relation.<br/>The resultset is sorted according to the properties m_maxNumberOfItemsToReturn and the ISortExpression.</summary>
		''' <remarks>Roles used: PurchaseCost (m:n)</remarks>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Contents are dropped before the fetch unless SuppressClearInGetMulti is set. A
			' failing fetch leaves the collection empty.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property m_maxNumberOfItemsToReturn. It will also specify an eventual prefetch path to use.</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets multiple PurchaseCostTypeEntity objects based on the current filters set on Fields. The resultset is sorted according to the property sortClauses. It will use the specified prefetch path</summary>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clear rule as the paged overload for vendors.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()

			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>Gets the Data within this Collection and returns it in a DataTable object.</summary>
		''' <param name="selectFilter">The filter to specify which entities should be returned at a max., pass Nothing when no filter is necessary</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the order in which the items are returned from the persistent storage.</param>
		''' <remarks>The DataTable returned contains no relation/view defintions and no TypedView definitions.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection state is used. No Transaction, SortClauses or
			' MaxNumberOfItemsToReturn of any instance applies. Page number and size 0 request no
			' paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets the Data within this Collection and returns it in a DataTable object.</summary>
		''' <param name="selectFilter">The filter to specify which entities should be returned at a max., pass Nothing when no filter is necessary</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the order in which the items are returned from the persistent storage.</param>
		''' <param name="relations">The relation objects needed to target the entities to retrieve data from.</param>
		''' <remarks>The DataTable returned contains no relation/view defintions and no TypedView definitions.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets the Data within this Collection and returns it in a DataTable object.</summary>
		''' <param name="selectFilter">The selectFilter to specify which entities should be returned at a max., pass Nothing when no filter is necessary</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the order in which the items are returned from the persistent storage.</param>
		''' <param name="relations">The relation objects needed to target the entities to retrieve data from.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>The DataTable returned contains no relation/view defintions and no TypedView definitions.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao as PurchaseCostTypeDAO = DAOFactory.CreatePurchaseCostTypeDAO()
			' The DAO takes the arguments in a different order than this method does: max items,
			' sort, filter, relations. Keep that order if either signature changes.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate is applied on.</summary>
		''' <param name="fieldIndex">FieldIndex to apply aggregate to </param>
		''' <param name="aggregateToApply">Aggregate to apply </param>
		''' <returns>requested aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseCostTypeFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

			' No expression, filter, relations or grouping, so the aggregate covers every row of
			' the entity's table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">FieldIndex to apply aggregate to </param>
		''' <param name="aggregateToApply">Aggregate to apply </param>
		''' <param name="expressionToExecute">Any expression to execute in the database, together with the aggregate. Can be used for executing Upper() on a fieldIndex for example.</param>
		''' <returns>requested aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseCostTypeFieldIndex, ByVal expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, on the entities matching the filter.</summary>
		''' <param name="fieldIndex">FieldIndex to apply aggregate to </param>
		''' <param name="aggregateToApply">Aggregate to apply </param>
		''' <param name="expressionToExecute">Any expression to execute in the database, together with the aggregate. Can be used for executing Upper() on a fieldIndex for example.</param>
		''' <param name="Filter">Filter to limit to elements used to aggregate on</param>
		''' <returns>requested aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseCostTypeFieldIndex, ByVal expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, on the entities matching the filter, grouped by the group by clause.</summary>
		''' <param name="fieldIndex">FieldIndex to apply aggregate to </param>
		''' <param name="aggregateToApply">Aggregate to apply </param>
		''' <param name="expressionToExecute">Any expression to execute in the database, together with the aggregate. Can be used for executing Upper() on a fieldIndex for example.</param>
		''' <param name="Filter">Filter to limit to elements used to aggregate on</param>
		''' <param name="groupByClause">Fields for grouping</param>
		''' <returns>requested aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseCostTypeFieldIndex, ByVal expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations stay Nothing, so the filter can only refer to this entity's own fields
			' unless the DAO adds joins.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, on the entities matching the filter and relations, grouped by the group by clause.</summary>
		''' <param name="fieldIndex">FieldIndex to apply aggregate to </param>
		''' <param name="aggregateToApply">Aggregate to apply </param>
		''' <param name="expressionToExecute">Any expression to execute in the database, together with the aggregate. Can be used for executing Upper() on a fieldIndex for example.</param>
		''' <param name="Filter">Filter to limit to elements used to aggregate on</param>
		''' <param name="relations">The collection of relations to join, to target the set to aggregate upon</param>
		''' <param name="groupByClause">Fields for grouping</param>
		''' <returns>requested aggregate value</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As PurchaseCostTypeFieldIndex, ByVal expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim dao as PurchaseCostTypeDAO
			' One field only, because the query returns a single scalar value.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field's own expression is kept unless the caller supplies one. For example, a
			' field that already has an expression and expressionToExecute = Nothing keeps its
			' expression. A field without one takes whatever the caller passed, including Nothing.
			If (fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. A caller's AggregateFunction.None does not wipe an
			' aggregate already on the field. Any other value replaces it.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreatePurchaseCostTypeDAO()
			' Unlike the shared GetMultiAsDataTable, this runs under Me.Transaction. A scalar read
			' inside a transaction therefore sees that transaction's uncommitted changes as the
			' database allows.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

		' __LLBLGENPRO_USER_CODE_REGION_START PrivateCollectionClassMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Code in the base class reaches the database through this method, so it uses the
			' purchase cost type DAO.
			Return DAOFactory.CreatePurchaseCostTypeDAO()
		End Function
		
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Transactions the base class starts for this collection use this Transaction type
			' with the given isolation level.
			Return new Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
