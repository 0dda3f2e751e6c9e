Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Data
Imports System.Data.SqlClient

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
	''' <summary>
	''' Typed collection of RequestForProposalDetailEntity lines. Each line has two m:1 parents, an
	''' inventory item and a request for proposal. The relation methods take both parent instances,
	''' and either may be Nothing.
	''' </summary>
	<Serializable()> _
	Public Class RequestForProposalDetailCollection
		Inherits EntityCollectionBase(Of RequestForProposalDetailEntity)

#Region "Class Member Declarations"

#End Region

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalDetailCollection"/></summary>
		Public Sub New()
			' Every entity the base class builds for this collection comes from this factory.
			MyBase.New(New RequestForProposalDetailEntityFactory())
		End Sub

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalDetailCollection"/></summary>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of RequestForProposalDetailEntity))
			MyBase.New(New RequestForProposalDetailEntityFactory())
			' The given entities are added after the base is set up. Nothing is read from the
			' database here.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalDetailCollection"/></summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			   ' The fetch methods pass EntityFactoryToUse to the DAO, so a factory supplied here
			   ' decides what gets built from each row.
			   MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info as SerializationInfo, ByVal context as StreamingContext)
			' Needed for ISerializable deserialization of this Serializable collection.
			MyBase.New(info, context)
		End Sub


#Region "Custom Methods"

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are InventoryItem entities.</summary>
  		''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="inventoryItemInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		public Function GetMultiManyToOne(ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Current limit and sort order, no filter, and 0 for both page number and page size.
			Return GetMultiManyToOne(inventoryItemInstance, requestForProposalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are InventoryItem entities.</summary>
	    ''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="inventoryItemInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Same defaults as above, with the caller's filter added.
			Return GetMultiManyToOne(inventoryItemInstance, requestForProposalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are InventoryItem entities.</summary>
   	    ''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="inventoryItemInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the Sortclauses property</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses as SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' The caller sets the limit and ordering, and paging stays at 0.
			Return GetMultiManyToOne(inventoryItemInstance, requestForProposalInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are InventoryItem entities.</summary>
		''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="inventoryItemInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the Sortclauses property</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses as SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Every GetMultiManyToOne overload ends up here. The doc comments mention only the
			' inventory item, but requestForProposalInstance is passed on as well.
			dim wasSuccesful as boolean = False
			dim hasInventoryItemInstance as boolean = false
			hasInventoryItemInstance = hasInventoryItemInstance OrElse (not (inventoryItemInstance is nothing))
			dim hasRequestForProposalInstance as boolean = false
			hasRequestForProposalInstance = hasRequestForProposalInstance OrElse (not (requestForProposalInstance is nothing))
			' Falls back to a plain filtered GetMulti only when both parents are Nothing. Both
			' operands are already Booleans, so And gives the same result as AndAlso.
			if(not hasInventoryItemInstance and not hasRequestForProposalInstance) then
				wasSuccesful = Me.GetMulti(CType(Filter, IPredicate), maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
				return wasSuccesful
			end if

			' Unless SuppressClearInGetMulti is set, the fetched lines replace the current
			' contents. Otherwise they are added to them.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As RequestForProposalDetailDAO = DAOFactory.CreateRequestForProposalDetailDAO()
			' Both parents are passed as given, and one of them may be Nothing.
			wasSuccesful = dao.GetMulti (Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, inventoryItemInstance, requestForProposalInstance, pageNumber, pageSize)
			Return wasSuccesful
		End Function

		''' <summary>Deletes all related entities of type 'RequestForProposalDetailEntity' to this entity. Deletes directly as well as uses a recycled preallocated query, so should only be used if bulk deletes are often executed.</summary>
		''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="inventoryItemInstance">The pre-loaded entity instance to delete the related entities for</param>
		''' <returns>The number of deleted entitites</returns>
		Public Function DeleteMultiManyToOne(ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As RequestForProposalDetailDAO = DAOFactory.CreateRequestForProposalDetailDAO()
			' Deletes in the database, inside the collection's Transaction, the lines for the
			' given parents. Lines already loaded in this collection are not removed by this
			' method.
			dim deletedEntities as Integer = dao.DeleteMulti( Me.Transaction, inventoryItemInstance, requestForProposalInstance)
			return deletedEntities
		End Function

		''' <summary>Updates all related entities of type 'RequestForProposalDetailEntity' to this entity. Updates directly as well as uses a recycled preallocated query, so should only be used if bulk updates are often executed.</summary>
		''' <remarks>Uses the RequestForProposalDetail.InventoryItemId - InventoryItem.InventoryItemId m:1 relation</remarks>
		''' <param name="entityWithNewValues">the entity which contains the new values, all entities of type 'RequestForProposalDetailEntity' related to 'inventoryItemInstance' will be updated with its values.</param>
		''' <param name="inventoryItemInstance">The pre-loaded entity instance to update the related entities for</param>
		''' <returns>The number of updated entities.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.RequestForProposalDetailEntity, ByVal inventoryItemInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal requestForProposalInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As RequestForProposalDetailDAO = DAOFactory.CreateRequestForProposalDetailDAO()
			' Both parent instances reach the DAO, not only inventoryItemInstance. Lines already
			' loaded here are not refreshed by this method.
			dim updatedObjects as Integer = dao.UpdateMulti (entityWithNewValues, Me.Transaction, inventoryItemInstance, requestForProposalInstance)
			return updatedObjects
		End Function

		''' <summary>Retrieves in this collection all entites which adhere to the search filter specified, which will be used to search on the primary key of the table targeted. It will return a datatable containing the key values of all entities found.</summary>
		''' <remarks>No floating point fields should be in the primary key of the entity, otherwise the retrieval can fail.</remarks>
		''' <param name="selectFilter">Predicate expression used as the where clause</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the DefaultSortExpression Property</param>
		''' <returns>A DataTable or Nothing in case the resultset was empty</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Static, so no Transaction is passed and the query is not part of any collection's
			' transaction.
			return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this collection all entites which adhere to the search filter specified, which will be used to search on the primary key of the table targeted. It will return a datatable containing the key values of all entities found.</summary>
		''' <remarks>No floating point fields should be in the primary key of the entity, otherwise the retrieval can fail.</remarks>
		''' <param name="selectFilter">Predicate expression used as the where clause</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the DefaultSortExpression Property</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <returns>A DataTable or Nothing in case the resultset was empty</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, relations As IRelationCollection) As DataTable
			return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this collection all entites which adhere to the search filter specified, which will be used to search on the primary key of the table targeted. It will return a datatable containing the key values of all entities found.</summary>
		''' <remarks>No floating point fields should be in the primary key of the entity, otherwise the retrieval can fail.</remarks>
		''' <param name="selectFilter">Predicate expression used as the where clause</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the DefaultSortExpression Property</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>A DataTable or Nothing in case the resultset was empty</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, relations As IRelationCollection, pageNumber as Integer, pageSize as Integer) As DataTable
			Dim dao As RequestForProposalDetailDAO = DAOFactory.CreateRequestForProposalDetailDAO()
			' The DAO takes the limit and sort order before the filter. Keep that order when
			' editing the call.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value of type 'Object' </summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalDetailFieldIndex, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
			' Plain aggregate with no expression, filter, relations or group by.
			return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value of type 'Object'  default value if the query didn't yield any results. Used for example with aggregates </summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalDetailFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value of type 'Object' default value if the query didn't yield any results. Used for example with aggregates</summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">The filter to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalDetailFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) as Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value of type 'Object'  default value if the query didn't yield any results. Used for example with aggregates</summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">The filter to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalDetailFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, groupByClause As IGroupByCollection) as Object
			' Relations stays Nothing, so filters on fields of related entities need the overload
			' that takes relations.
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value of type 'Object'  default value if the query didn't yield any results. Used for example with aggregates</summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">The filter to apply</param>
		''' <param name="relations">RelationCollection with the relations to walk to execute query</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Overridable Function GetScalar(ByVal fieldIndex As RequestForProposalDetailFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) as Object
			' The field set has room for exactly one field, because the query returns a single
			' value.
			Dim fieldsToFetch As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression overrides any expression the field has, while Nothing never
			' removes an existing one.
			if(fieldsToFetch(0).ExpressionToApply is nothing OrElse (not (expressionToExecute is nothing))) then
				fieldsToFetch(0).ExpressionToApply = expressionToExecute
			end if
			' An aggregate other than None overrides the field's aggregate. None leaves an
			' existing aggregate in place.
			if(fieldsToFetch(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) then
				fieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
			end if

			Dim dao As RequestForProposalDetailDAO = DAOFactory.CreateRequestForProposalDetailDAO()
			' Read inside the collection's Transaction, the same one used by fetches and bulk
			' changes made through this instance.
			return dao.GetScalar(fieldsToFetch, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance used by the base class for this collection's entities.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class uses this DAO for the operations it performs itself.
			Return DAOFactory.CreateRequestForProposalDetailDAO()
		End Function

		''' <summary>Creates a new transaction object with the given isolation level and name.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions the base class starts are built as this project's Transaction type.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
#End Region

#Region "Custom DAO event Handlers"

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
