Namespace CollectionClasses

	''' <summary>Collection class for type AssetWasteDetailEntity. This class directly maps onto a database table.</summary>
	<Serializable()> _
	Public Class AssetWasteDetailCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteDetailEntity)
		''' <summary>CTor. Contains the entity factory to use. When called on the server it will be set to a factory capable of producing 
		''' server side entities. At the client side it can be set so that factory fetches all entities from the server using WCF.
		''' </summary>
		Public Sub New()
			' The collection builds new members through this factory, so any entity it creates is
			' an AssetWasteDetailEntity.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteDetailEntityFactory())
		End Sub
		''' <summary>CTor via inheritance which adds contents of initialContents to the to-be-instantiated collection.</summary>
		''' <remarks>This ctor is meant for the server side. At the client side, use the ctor with the transaction object and a 
		''' filter/sort to execute.</remarks>
		''' <param name="initialContents">Contents of list to add as initial contents.</param>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteDetailEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteDetailEntityFactory())
			' The initial items are added in list order, after the base has been set up with the
			' default factory.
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


		''' <summary> Retrieves in this AssetWasteDetailCollection all AssetWasteDetailEntity objects which are related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="assetInstance">Asset instance to be used as a filter in the IN clause.</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the IN clause.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses
			' properties, and 0, 0 requests no paging.
			Return GetMultiManyToOne(assetInstance, assetWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteDetailCollection all AssetWasteDetailEntity objects which are related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="assetInstance">Asset instance to be used as a filter in the IN clause.</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the IN clause.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Same defaults as above, with the caller's extra filter added.
			Return GetMultiManyToOne(assetInstance, assetWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteDetailCollection all AssetWasteDetailEntity objects which are related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="assetInstance">Asset instance to be used as a filter in the IN clause.</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the IN clause.</param>
		''' <param name="maxNumberOfItemsToReturn"> </param>
		''' <param name="sortClauses"> specification of the sort order. Leave empty or null for no sorting</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Paging is turned off by passing 0 for page number and page size.
			Return GetMultiManyToOne(assetInstance, assetWasteInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary> Retrieves in this AssetWasteDetailCollection all AssetWasteDetailEntity objects which are related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity, using a relation of type 'many-to-one'</summary>
		''' <param name="assetInstance">Asset instance to be used as a filter in the IN clause. When both instances are Nothing, the fetch uses only the passed in filter</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the IN clause. When both instances are Nothing, the fetch uses only the passed in filter</param>
		''' <param name="maxNumberOfItemsToReturn"> </param>
		''' <param name="sortClauses"> specification of the sort order. Leave empty or null for no sorting</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The flag is True when at least one of the two instances is given.
			Dim validParameters As Boolean = False
			validParameters = validParameters Or Not (assetInstance Is Nothing)
			validParameters = validParameters Or Not (assetWasteInstance Is Nothing)

			If Not validParameters Then
				' The fetch falls back to the base GetMulti with Filter alone only when both
				' instances are Nothing. If just one is given, the DAO path runs with the other
				' passed as Nothing.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Unless SuppressClearInGetMulti is set, the result replaces the current items;
			' otherwise the fetched rows are added to them.
			If Not MyBase.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
			' The asset instance goes before the asset-waste instance, matching the parameter
			' order. Both are typed IEntity, so swapping them still compiles but filters on the
			' wrong relation.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, assetInstance, assetWasteInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes in the database all entities of type AssetWasteDetailEntity which are related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity. Deletion is done directly by the persistence storage, so the entities in represented by this collection will not be affected and won't be deleted, nor will the entities in the persistence storage which are deleted be removed from this collection.</summary>
		''' <param name="assetInstance">Asset instance to be used as a filter in the WHERE clause for the DELETE query to execute.</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the WHERE clause for the DELETE query to execute.</param>
		''' <returns>The number of deleted elements</returns>
		Public Function DeleteMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
			' Same argument order as the fetch: asset, then asset waste. The delete runs in the
			' collection's Transaction and leaves the collection's items untouched.
			Return dao.DeleteMulti(MyBase.Transaction, assetInstance, assetWasteInstance)
		End Function

		''' <summary> Updates in the database all entities of type AssetWasteDetailEntity, using the passed in entity with new values, soley using the passed in filter. Any entity of type AssetWasteDetailEntity is updated which is related via a relation of type 'many-to-one' with the passed in AssetEntity and AssetWasteEntity. This method is ideal to update sets of entities with 1 update statement. ManyToOne relations are followed. Update is done directly on the persistence storage, so entities in the database or in this collection are not updated. They will remain in the state they are in.</summary>
		''' <param name="entityWithNewValues">Entity which holds the new values to update in the persistence storage. See remarks.</param>
		''' <param name="assetInstance">Asset instance to be used as a filter in the UPDATE query to execute.</param>
		''' <param name="assetWasteInstance">AssetWaste instance to be used as a filter in the UPDATE query to execute.</param>
		''' <returns>The number of updated elements</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.AssetWasteDetailEntity, ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal assetWasteInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
			' entityWithNewValues only carries the values to write. The instance order is asset,
			' then asset waste, and items already held keep their old values after the update.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, assetInstance, assetWasteInstance)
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
			' This is a Shared method, so no transaction is passed and the query does not join any
			' collection's transaction.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
			' The DAO takes the limit and sort before the filter, which differs from this method's
			' parameter order.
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
		Public Function GetScalar(ByVal fieldIndex As AssetWasteDetailFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' The short overloads fill the missing expression, filter, relations and group-by with
			' Nothing.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Function GetScalar(ByVal fieldIndex As AssetWasteDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations stays Nothing here; only the full overload accepts it.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>For this entity collection, retrieves an aggregate function result as scalar value.</summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As AssetWasteDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A one-field list, so the query selects exactly one value.
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory.Create(fieldIndex)
			' A caller's expression replaces any expression already on the field, while Nothing
			' keeps the existing one.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A caller's aggregate other than None overrides the field's aggregate, while None
			' keeps whatever the field already has.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetWasteDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
			' The database computes the value from Filter, not from the items currently held. It
			' runs in the collection's Transaction.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

#End Region


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' Base-class operations get their DAO through this method, so it must return the
			' AssetWasteDetail DAO.
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetWasteDetailDAO()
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
