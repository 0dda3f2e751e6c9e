Namespace CollectionClasses

	''' <summary>Collection class for type AssetWasteEntity. This class directly maps onto a database table.</summary>
	<Serializable()> _
	Public Class AssetWasteCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteEntity)
		''' <summary>CTor. Contains the entity factory to use. When called on the server it will be set to a factory capable of producing 
		''' server side entities. At the client side it can be set so that factory fetches all entities from the server using WCF.
		''' </summary>
		Public Sub New()
			' The collection builds new members through this factory, so any entity it creates is
			' an AssetWasteEntity.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory())
		End Sub
		''' <summary>CTor via inheritance which adds contents of initialContents to the to-be-instantiated collection.</summary>
		''' <remarks>This ctor is meant for the server side. At the client side, use the ctor with the transaction object and a 
		''' filter/sort to execute.</remarks>
		''' <param name="initialContents">Contents of list to add as initial contents.</param>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteEntity))
			' The base is set up with the default factory first, and only then are the initial
			' items added.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory())
			' Items are added in the order the list gives them.
			Me.AddRange(initialContents)
		End Sub
		''' <summary>CTor. Uses the entity factory specified. When called on the server it will be set to a factory capable of producing 
		''' server side entities. At the client side it can be set so that factory fetches all entities from the server using WCF.</summary>
		''' <param name="entityFactoryToUse">Entity factory to set to this collection as the factory to use when creating new entity objects</param>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' The collection keeps whatever factory is passed and uses it for every entity it
			' creates afterwards.
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Deserialization calls this constructor to rebuild the collection; the class is
			' marked Serializable, so removing it breaks deserialization through the base class.
			MyBase.New(info, context)
		End Sub


		''' <summary> Retrieves in this AssetWasteCollection all AssetWasteEntity objects which are related via a relation of type 'many-to-one' with the passed in WarehouseEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the IN clause. When Nothing is passed, the fetch uses only the collection's filter</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The defaults come from the collection's own MaxNumberOfItemsToReturn and SortClauses
			' properties, so setting those beforehand changes what this short overload fetches.
			' Passing 0 for page number and page size requests no paging.
			Return GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteCollection all AssetWasteEntity objects which are related via a relation of type 'many-to-one' with the passed in WarehouseEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the IN clause. When Nothing is passed, the fetch uses only the passed in filter</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Same defaults as the overload above, with the caller's extra filter added.
			Return GetMultiManyToOne(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteCollection all AssetWasteEntity objects which are related via a relation of type 'many-to-one' with the passed in WarehouseEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the IN clause. When Nothing is passed, the fetch uses only the passed in filter</param>
		''' <param name="maxNumberOfItemsToReturn"> </param>
		''' <param name="sortClauses"> specification of the sort order. Leave empty or null for no sorting</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Paging is turned off by passing 0 for both page number and page size.
			Return GetMultiManyToOne(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteCollection all AssetWasteEntity objects which are related via a relation of type 'many-to-one' with the passed in WarehouseEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the IN clause. When Nothing is passed, the fetch uses only the passed in filter</param>
		''' <param name="maxNumberOfItemsToReturn"> </param>
		''' <param name="sortClauses"> specification of the sort order. Leave empty or null for no sorting</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The flag becomes True only when a warehouse is given, and it decides which fetch
			' path runs.
			Dim validParameters As Boolean = False
			validParameters = validParameters Or Not (warehouseInstance Is Nothing)

			If Not validParameters Then
				' With no warehouse, the relation is not used at all. The fetch goes through the
				' base GetMulti with only Filter, sort and limit, and no relation collection is
				' passed.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Unless SuppressClearInGetMulti is set, the current items are dropped before the
			' fetch, so the result replaces them. With it set, the fetched rows are added to what
			' the collection already holds.
			If Not MyBase.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' The collection passes itself as the target, along with its current Transaction and
			' entity factory. The fetch therefore fills this instance in place and runs in the
			' same transaction as the collection's other operations.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes in the database all entities of type AssetWasteEntity which are related via a relation of type 'many-to-one' with the passed in WarehouseEntity. Deletion is done directly by the persistence storage, so the entities in represented by this collection will not be affected and won't be deleted, nor will the entities in the persistence storage which are deleted be removed from this collection.</summary>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the WHERE clause for the DELETE query to execute.</param>
		''' <returns>The number of deleted elements</returns>
		Public Function DeleteMultiManyToOne(ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			' A new DAO is created on every call, so no DAO state carries over between calls.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' The collection's Transaction is passed, so the delete commits or rolls back with it.
			' warehouseInstance is handed on without a Nothing check here, and the items held by
			' the collection are not touched.
			Return dao.DeleteMulti(MyBase.Transaction, warehouseInstance)
		End Function

		''' <summary> Updates in the database all entities of type AssetWasteEntity, using the passed in entity with new values, soley using the passed in filter. Any entity of type AssetWasteEntity is updated which is related via a relation of type 'many-to-one' with the passed in WarehouseEntity. This method is ideal to update sets of entities with 1 update statement. ManyToOne relations are followed. Update is done directly on the persistence storage, so entities in the database or in this collection are not updated. They will remain in the state they are in.</summary>
		''' <param name="entityWithNewValues">Entity which holds the new values to update in the persistence storage. See remarks.</param>
		''' <param name="warehouseInstance">Warehouse instance to be used as a filter in the UPDATE query to execute.</param>
		''' <returns>The number of updated elements</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' entityWithNewValues only supplies the values to write. It is not added to the
			' collection, and items already held keep their old values after the update.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, warehouseInstance)
		End Function

		''' <summary>Retrieves in this collection all Asset entities that are related to the passed Asset entity.</summary>
		''' <param name="assetInstance"></param>
		''' <returns>A bool idicating failure or success.</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Uses the collection's MaxNumberOfItemsToReturn and SortClauses and requests no
			' paging.
			Return GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(assetInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this collection all Asset entities that are related to the passed Asset entity.</summary>
		''' <param name="assetInstance"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		''' <returns>A bool idicating failure or success.</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(assetInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this collection all Asset entities that are related to the passed Asset entity.</summary>
		''' <param name="assetInstance"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>A bool idicating failure or success.</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike GetMultiManyToOne, there is no fallback when assetInstance is Nothing; it is
			' handed to the DAO as is. The clear rule is the same as in the many-to-one fetch.
			If Not MyBase.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' Transaction, target collection and factory are passed the same way as in
			' GetMultiManyToOne.
			Return dao.GetMultiUsingAssetCollectionViaAssetWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this collection all Asset entities that are related to the passed Asset entity.</summary>
		''' <param name="assetInstance"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>A bool idicating failure or success.</returns>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The prefetch overloads take no page number or page size, so these methods cannot
			' combine paging with prefetching.
			Return GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(assetInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Retrieves in this collection all Asset entities that are related to the passed Asset entity.</summary>
		''' <param name="assetInstance"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>A bool idicating failure or success.</returns>
		Public Overridable Function GetMultiManyToManyUsingAssetCollectionViaAssetWasteDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Same clear rule as the paged overload, so prefetch results replace the current items
			' unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			Return dao.GetMultiUsingAssetCollectionViaAssetWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetInstance, prefetchPathToUse)
		End Function

#Region "Custom Collection code"

#Region "Fetching Entities and other persistence related methods"

		''' <summary>Static method to get a DataTable with fields selected using a predicate and limit the amount of rows returned
		''' </summary>
		''' <param name="selectFilter">The predicate to use for the select filter/where clauses to use.</param>
		''' <param name="maxNumberOfItemsToReturn"> </param>
		''' <param name="sortClauses"></param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Passes no relations, and 0, 0 for paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Static method to get a DataTable with fields selected using a predicate and limit the amount of rows returned
		''' </summary>
		''' <param name="selectFilter">The predicate to use for the select filter/where clauses to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The max number of items to return.</param>
		''' <param name="sortClauses">Optional sortclauses</param>
		''' <param name="relations">Optional collection with relations to adapt the select to perform filtered on related tables</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As Global.System.Data.DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Static method to get a DataTable with fields selected using a predicate and limit the amount of rows returned
		''' </summary>
		''' <param name="selectFilter">The predicate to use for the select filter/where clauses to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The max number of items to return.</param>
		''' <param name="sortClauses">Optional sortclauses</param>
		''' <param name="relations">Optional collection with relations to adapt the select to perform filtered on related tables</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Global.System.Data.DataTable
			' This is a Shared method with no collection instance, so no transaction is passed.
			' The query does not take part in any collection's transaction.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' The DAO expects the limit and sort before the filter, which is a different order
			' from this method's parameters. Keep that order when editing the call.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "Custom Filter Functions"



#End Region

#Region "Custom Sort Functions"



#End Region

#End Region

#Region "Aggregate Functions"

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' The short overloads fill the missing expression, filter, relations and group-by with
			' Nothing.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations stays Nothing here; only the full overload accepts it. The argument order
			' is filter, relations, then group-by.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As AssetWasteFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A one-field list, so the query selects exactly one value.
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory.Create(fieldIndex)
			' A caller's expression replaces any expression the field already has. Passing Nothing
			' keeps an existing expression rather than clearing it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. None from the caller leaves an aggregate
			' already set on the field, and any other value overrides it. For example, Count on a
			' field preset to None gives Count, while None on a field preset to Sum keeps Sum.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
			' The value is computed by the database from Filter, not from the items this
			' collection currently holds. It runs in the collection's Transaction.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

#End Region


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' Base-class operations get their DAO through this method, so it must return the
			' AssetWaste DAO. Returning another entity's DAO would run those operations against
			' the wrong entity.
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' The base class calls this when it starts a transaction; the isolation level and name
			' are passed through unchanged.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

#Region "Included code"

#End Region


	End Class

End Namespace
