Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses




Namespace CollectionClasses
	''' <summary>Provides a strong-typed collection of CustomerReturnEntity instances.</summary>
	<Serializable()> _
	Public Class CustomerReturnCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnEntity)
		''' <summary>CTor</summary>
		Public Sub New()
			' Chains to the factory constructor so EntityFactoryToUse is always set. The fetch
			' paths pass it to the DAO to build entities.
			Me.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnEntity))
			Me.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnEntityFactory())
			' Added only after the factory is in place, so the collection is fully set up before
			' it receives items.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use together with this instance.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		'''<summary>CTor, only used for serialization support.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
			' Needed to rebuild this Serializable type. All state is restored by the base class.
			MyBase.New(info, context)
		End Sub


		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's current item limit and sort clauses. Page number and size are
			' forced to 0, so a page size set on the collection is ignored.
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal filter As IPredicateExpression) As Boolean
			' The caller's filter is combined with the relation filters. Paging is still forced
			' off.
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, filter, 0, 0)
		End Function


		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression) As Boolean
			' Paging is off here as well. Only the seven-argument overload forwards a page number
			' and size.
			Return Me.GetMultiManyToOne(customerInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, filter, 0, 0)
		End Function


		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">In a paged collection, the want to get PageNumber, based on a PageSize set on this collection. Set to 0 (default) to not use paging</param>
		''' <param name="pageSize">The PageSize for a paged collection. Set to 0 (default) to not use paging</param>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			Dim useCustomFilters As Boolean = False
			' Either related instance being set switches to the DAO overload that filters on the
			' relation. Only with both Nothing does the call become a plain filtered fetch.
			useCustomFilters = useCustomFilters OrElse customerInstance IsNot Nothing
			useCustomFilters = useCustomFilters OrElse warehouseInstance IsNot Nothing
			If Not useCustomFilters Then
				' Relations are Nothing here because no related entity narrows the set, so only
				' the caller's filter applies. Clearing is left to the base GetMulti.
				toReturn = Me.GetMulti(filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Unless SuppressClearInGetMulti is set, existing items are dropped so the
				' collection holds only this fetch. With it set, fetched entities are appended to
				' what is already there.
				If Not Me.SuppressClearInGetMulti Then
					Me.Clear()
				End If
				Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
				' The collection itself is handed to the DAO so it is filled in place. The
				' collection's transaction is passed so the read runs inside it when one is
				' active.
				toReturn = dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, filter, customerInstance, warehouseInstance, pageNumber, pageSize)
			End If
			Return toReturn
		End Function


		''' <summary>Deletes in one go all related CustomerReturnEntity objects to the passed in Instance. Uses the current filter in the collection if not empty. Be aware that any prefetch path and sortclauses set are not used.</summary>
		Public Function DeleteMultiManyToOne(ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			' create a new DAO and call to delete all items in one go
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			' Runs straight against the database through the DAO. Entities already loaded in this
			' collection are neither removed nor refreshed by this call. The DAO's integer result
			' is returned unchanged.
			Return dao.DeleteMulti(MyBase.Transaction, customerInstance, warehouseInstance)
		End Function


		''' <summary>Updates in one go all related fields of all CustomerReturnEntity objects to the passed in InstanceToSet, for all entities where their fields are equal to the fields of the passed in Instances. Uses the current filter in the collection as well, if not empty. Be aware that any prefetch path and sortclauses set are not used.</summary>
		''' <param name="entityWithNewValues">Entity instance which holds the new values for the entities to update.</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnEntity, ByVal customerInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			' create a new DAO and call to update all items in one go
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			' Values come from entityWithNewValues and are written in the database only. Loaded
			' entities in this collection keep their old values until fetched again.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, customerInstance, warehouseInstance)
		End Function


		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via the relation 'CustomerReturnDetail_' to the passed in entity.</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal inventoryItemInstance As IEntity) As Boolean
			' Falls back to the collection's item limit and sort clauses with paging off.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via the relation 'CustomerReturnDetail_' to the passed in entity.</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via the relation 'CustomerReturnDetail_' to the passed in entity.</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">In a paged collection, the want to get PageNumber, based on a PageSize set on this collection. Set to 0 to not use paging</param>
		''' <param name="pageSize">The PageSize for a paged collection. Set to 0 to not use paging</param>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Same clearing rule as the many-to-one fetch. Setting SuppressClearInGetMulti lets
			' repeated calls accumulate results.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			' pageNumber and pageSize are passed through. Both 0 means the whole related set, up
			' to the item limit.
			Return dao.GetMultiUsingInventoryItemCollectionViaCustomerReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via the relation 'CustomerReturnDetail_' to the passed in entity. Uses the IPrefetchPath to fetch the entities required in the path.</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <remarks>None paged collections</remarks>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads take no paging arguments, so every matching entity up to the
			' item limit is fetched together with the path.
			Return Me.GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this CustomerReturnCollection all CustomerReturnEntity objects which are related via the relation 'CustomerReturnDetail_' to the passed in entity. Uses the IPrefetchPath to fetch the entities required in the path.</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaCustomerReturnDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			' The prefetch path makes the DAO load related entities along with the returns in the
			' same call.
			Return dao.GetMultiUsingInventoryItemCollectionViaCustomerReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function


		''' <summary>Gets all the 'CustomerReturn' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Relations are Nothing and paging is 0, so only fields of this entity can be filtered
			' and all matching rows are returned.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Gets all the 'CustomerReturn' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <param name="relations">RelationCollection object with the relations to walk to select the set of targets. Can be Nothing or an empty collection, which will result in a target selection of the target type.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Paging is forced to 0 here. Use the six-argument overload for a single page.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Gets all the 'CustomerReturn' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <param name="relations">RelationCollection object with the relations to walk to select the set of targets. Can be Nothing or an empty collection, which will result in a target selection of the target type.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Being Shared, this has no collection instance and passes no transaction. Rows come
			' back as a DataTable, not as entities.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no expression, filter, relations or grouping, the aggregate covers every row of
			' the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="groupByClause">If specified, the resultset will be grouped by the GroupByCollection specified.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are Nothing here, so a filter that touches another entity's fields needs
			' the six-argument overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified.  If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="relations">Related entities which are required for the filter specified to execute properly.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As CustomerReturnFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A single-field set makes the DAO select exactly one column, the aggregated value
			' that is returned as Object.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept unless the caller passes one. If the field has no
			' expression, the caller's value is assigned, and that value may be Nothing, which
			' changes nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule. A field preset to Sum stays Sum when None is
			' passed, but becomes Count when Count is passed. A field preset to None always takes
			' the caller's value, even None.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDAO = DAOFactory.CreateCustomerReturnDAO()
			Return dao.GetScalar(fields, MyBase.Transaction, filter, relations, groupByClause)
		End Function


		#Region "Custom Collection functionality"

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Returns a new instance of the DAO object which is related to the Entity this collection is made for</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO. A new instance is made each time,
			' so nothing is kept between operations.
			Return DAOFactory.CreateCustomerReturnDAO()
		End Function


		''' <summary>Creates a Transaction object with the arguments specified.</summary>
		''' <param name="levelOfIsolation">The level of isolation for the transaction.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>Transaction instance</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started through the base class are of the HelperClasses.Transaction
			' type, which this collection then passes to every DAO call.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		#End Region


	End Class
End Namespace
