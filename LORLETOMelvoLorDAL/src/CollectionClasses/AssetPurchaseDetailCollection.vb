Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving <see cref="AssetPurchaseDetailEntity"/> objects.</summary>
	<Serializable()> _
	Public Class AssetPurchaseDetailCollection
		Inherits EntityCollectionBase(Of AssetPurchaseDetailEntity)
		
#Region "Class Constants"
#End Region

		''' <summary>CTor. Initializes an empty collection</summary>
		Public Sub New()
			' The entity factory is what the fetch methods use to create entities for this
			' collection.
			MyBase.New(New AssetPurchaseDetailEntityFactory())
		End Sub

		''' <summary>CTor. Initializes the collection with the entities passed in: <paramref name="initialContents"/>.</summary>
		Public Sub New(initialContents As IList(Of AssetPurchaseDetailEntity))
			MyBase.New(New AssetPurchaseDetailEntityFactory())
			' The passed entities are added after the base is set up with the default factory.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Initializes an empty collection but uses the passed in entity factory, e.g. to produce typed entities</summary>
		''' <param name="entityFactoryToUse">entity factory to use, e.g. typed</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The passed factory is used instead of the default one, for example to produce typed
			' entities on fetch.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor. deserialization code</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Needed for the Serializable attribute, so that deserialization can rebuild the
			' collection through the base.
			MyBase.New(info, context)
		End Sub


		''' <summary> Gets the multi many-to-one using the modified filter.</summary>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(assetInstance As IEntity, assetPurchaseInstance As IEntity) As Boolean
			' Uses this collection's own MaxNumberOfItemsToReturn and SortClauses, so limits and
			' sorting set on the collection apply. It passes no extra filter, and page number and
			' size 0.
			Return GetMultiManyToOne(assetInstance, assetPurchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Gets the multi many-to-one using the modified filter.
		''' </summary>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="Filter">The Filter to use additionally.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(assetInstance As IEntity, assetPurchaseInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Same defaults as the overload above, plus the extra Filter.
			Return GetMultiManyToOne(assetInstance, assetPurchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Gets the multi many-to-one using the modified filter.
		''' </summary>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="Filter">The Filter to use additionally.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(assetInstance As IEntity, assetPurchaseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' Page number and size are passed as 0, the same values the shorter overloads use.
			Return GetMultiManyToOne(assetInstance, assetPurchaseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Gets the multi many-to-one using the modified filter.
		''' </summary>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned.</param>
		''' <param name="Filter">The Filter to use additionally.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page, e.g. if you want the 3rd page with size 10, pageNumber is 3 and pageSize is 10</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(assetInstance As IEntity, assetPurchaseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			' The result is True when at least one of the two instances is given; it is False only
			' when both are Nothing.
			toReturn = toReturn Or If((assetInstance Is Nothing), False, True)
			toReturn = toReturn Or If((assetPurchaseInstance Is Nothing), False, True)
			' With no instance to filter on, the call falls back to the plain GetMulti with only
			' the extra Filter and no relations, so this method never calls the DAO's many-to-one
			' query with both instances missing.
			If Not toReturn Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' This clear runs only on the path with at least one instance, because the branch
			' above has already returned. The DAO fills Me, so without the clear the fetched rows
			' would be added to whatever the collection already holds.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetPurchaseDetailDAO = DAOFactory.CreateAssetPurchaseDetailDAO()
			' Either instance may still be Nothing here, as long as the other is set. The fetch
			' uses this collection's Transaction, so it takes part in that transaction when one is
			' set. It builds entities with EntityFactoryToUse, which may be a typed factory passed
			' to the constructor.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, assetInstance, assetPurchaseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes the multi many-to-one relation.</summary>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <returns>The amount of deleted entities </returns>
		Public Function DeleteMultiManyToOne(assetInstance As IEntity, assetPurchaseInstance As IEntity) As Integer
			' Unlike GetMultiManyToOne, there is no check for both instances being Nothing; the
			' DAO receives them exactly as given. Me is not passed, so entities already loaded in
			' this collection are not removed.
			Dim dao As AssetPurchaseDetailDAO = DAOFactory.CreateAssetPurchaseDetailDAO()
			Return dao.DeleteMulti(Me.Transaction, assetInstance, assetPurchaseInstance)
		End Function

		''' <summary> Updates the multi many-to-one relation.</summary>
		''' <param name="entityWithNewValues">Entity with new values to set on the targeted entities.</param>
		''' <param name="assetInstance">AssetEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <param name="assetPurchaseInstance">AssetPurchaseEntity instance to use as a filter for the AssetPurchaseDetailEntity objects to return</param>
		''' <returns>The amount of updated entities </returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As AssetPurchaseDetailEntity, assetInstance As IEntity, assetPurchaseInstance As IEntity) As Integer
			' The update is done through the DAO with the values of entityWithNewValues. Me is not
			' passed, so entities already loaded in this collection keep their old values.
			Dim dao As AssetPurchaseDetailDAO = DAOFactory.CreateAssetPurchaseDetailDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, assetInstance, assetPurchaseInstance)
		End Function


		''' <summary>Gets a data table with all data inside this collection by firing a database request.</summary>
		''' <param name="selectFilter">Filter to use to select. If no filter is given, all rows of table/view are selected. Can be predicate or relation.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return</param>
		''' <param name="sortClauses">Sort clauses to use for sort, can be null.</param>
		''' <returns>Created data table with all of the entity data fetched.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' Passes no relations and page number and size 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Gets a data table with all data inside this collection by firing a database request.</summary>
		''' <param name="selectFilter">Filter to use to select. If no filter is given, all rows of table/view are selected. Can be predicate or relation.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return</param>
		''' <param name="sortClauses">Sort clauses to use for sort, can be null.</param>
		''' <param name="relations">The relations to walk</param>
		''' <returns>Created data table with all of the entity data fetched.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Passes page number and size 0, the same values as the shorter overload.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>Gets a data table with all data inside this collection by firing a database request.</summary>
		''' <param name="selectFilter">Filter to use to select. If no filter is given, all rows of table/view are selected. Can be predicate or relation.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return</param>
		''' <param name="sortClauses">Sort clauses to use for sort, can be null.</param>
		''' <param name="relations">The relations to walk</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page, e.g. if you want the 3rd page with size 10, pageNumber is 3 and pageSize is 10</param>
		''' <returns>Created data table with all of the entity data fetched.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This method is Shared and has no collection instance, so no Transaction is passed.
			' The query runs outside any transaction set on a collection.
			Dim dao As AssetPurchaseDetailDAO = DAOFactory.CreateAssetPurchaseDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary> Fetches an aggregate value directly from the persistent storage. It uses the Transaction object that's set in this collection.</summary>
		''' <returns>The scalar value returned, could be a Nothing reference (VB.NET Nothing)</returns>
		''' <param name="fieldIndex">Index of the field which value has to be returned</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the field specified.</param>
		Public Function GetScalar(fieldIndex As AssetPurchaseDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Passing Nothing as the expression keeps any expression the field already carries,
			' per the rule in the full overload. No filter, relations or grouping are used.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Fetches an aggregate value directly from the persistent storage. It uses the Transaction object that's set in this collection.</summary>
		''' <returns>The scalar value returned, could be a Nothing reference (VB.NET Nothing)</returns>
		''' <param name="fieldIndex">Index of the field which value has to be returned</param>
		''' <param name="expressionToExecute">Expression to execute when performing the aggregate scalar query. Used when doing expression evaluation</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the field specified.</param>
		Public Function GetScalar(fieldIndex As AssetPurchaseDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			' No filter, relations or grouping are used.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Fetches an aggregate value directly from the persistent storage. It uses the Transaction object that's set in this collection.</summary>
		''' <returns>The scalar value returned, could be a Nothing reference (VB.NET Nothing)</returns>
		''' <param name="fieldIndex">Index of the field which value has to be returned</param>
		''' <param name="expressionToExecute">Expression to execute when performing the aggregate scalar query. Used when doing expression evaluation</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the field specified.</param>
		Public Function GetScalar(fieldIndex As AssetPurchaseDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate) As Object
			' Relations and grouping are passed as Nothing, so the filter can only use fields that
			' are reachable without walking relations.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary> Fetches an aggregate value directly from the persistent storage. It uses the Transaction object that's set in this collection.</summary>
		''' <param name="fieldIndex">Index of the field which value has to be returned</param>
		''' <returns>The scalar value returned, could be a Nothing reference (VB.NET Nothing)</returns>
		''' <param name="expressionToExecute">Expression to execute when performing the aggregate scalar query. Used when doing expression evaluation</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the field specified.</param>
		''' <param name="groupByClause">Group by clause to apply, if any</param>
		Public Function GetScalar(fieldIndex As AssetPurchaseDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing; use the full overload when the filter or grouping
			' needs related tables.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function
		''' <summary> Fetches an aggregate value directly from the persistent storage. It uses the Transaction object that's set in this collection.</summary>
		''' <param name="fieldIndex">Index of the field which value has to be returned</param>
		''' <returns>The scalar value returned, could be a Nothing reference (VB.NET Nothing)</returns>
		''' <param name="expressionToExecute">Expression to execute when performing the aggregate scalar query. Used when doing expression evaluation</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the field specified.</param>
		''' <param name="relations">Relations to walk to reach the field mentioned in the other parameters. Used for aggregate functions often.</param>
		''' <param name="groupByClause">Group by clause to apply, if any</param>
		Public Overridable Function GetScalar(fieldIndex As AssetPurchaseDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' The query selects exactly one field: the one named by fieldIndex.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A passed-in expression replaces any expression the field already has. Passing
			' Nothing keeps an existing expression and only sets Nothing when the field had none.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. For example, if the field already carries
			' Sum, passing None keeps Sum, while passing Count replaces it with Count.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As AssetPurchaseDetailDAO = DAOFactory.CreateAssetPurchaseDetailDAO()
			Return dao.GetScalar(fields, Me.Transaction, filter, relations, groupByClause)
		End Function

#Region "ICollection Members"

#End Region

#Region "Custom Collection Code"

		''' <summary>Creates the DAO instance for this type</summary>
		''' <returns>the dao instance for the collection</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Each call returns a new DAO from the factory, so no state is carried between calls.
			Return DAOFactory.CreateAssetPurchaseDetailDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel. to use for the transaction</param>
		''' <param name="name">Name for the transaction.</param>
		''' <returns>A new <see cref="Transaction"/> instance</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Each call creates a new Transaction with the given isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region

	End Class
End Namespace
