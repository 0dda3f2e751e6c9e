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
	''' Typed collection of RequestForProposalEntity objects. Fetches, bulk updates, bulk deletes
	''' and scalar queries each create a new RequestForProposalDAO and pass the collection's
	''' Transaction to it. The static data table methods have no instance, so they pass no
	''' transaction. The class is marked Serializable, which is why the protected deserialization
	''' constructor further down has to stay.
	''' </summary>
	<Serializable()> _
	Public Class RequestForProposalCollection
		Inherits EntityCollectionBase(Of RequestForProposalEntity)

#Region "Class Member Declarations"

#End Region

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalCollection"/></summary>
		Public Sub New()
			' Every entity the base class builds for this collection comes from this factory, so
			' fetched rows become RequestForProposalEntity instances.
			MyBase.New(New RequestForProposalEntityFactory())
		End Sub

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalCollection"/></summary>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of RequestForProposalEntity))
			MyBase.New(New RequestForProposalEntityFactory())
			' The given entities are added only after the base is set up with the default factory.
			' Nothing is read from the database here.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Initializes a new instance of <see cref="RequestForProposalCollection"/></summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			   ' Lets a caller supply another factory. The fetch methods below pass
			   ' EntityFactoryToUse to the DAO, so this factory decides what gets built from each
			   ' row.
			   MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info as SerializationInfo, ByVal context as StreamingContext)
			' Needed for ISerializable deserialization. Without it, deserializing a serialized
			' collection fails at runtime.
			MyBase.New(info, context)
		End Sub


#Region "Custom Methods"

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are Vendor entities.</summary>
  		''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="vendorInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		public Function GetMultiManyToOne(ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Takes the collection's current MaxNumberOfItemsToReturn and SortClauses, uses no
			' filter, and passes 0 for both page number and page size, the same paging values
			' every overload here passes when it has no paging arguments.
			Return GetMultiManyToOne(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are Vendor entities.</summary>
	    ''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="vendorInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' Same defaults as the overload above, with the caller's filter applied on top of the
			' vendor relation.
			Return GetMultiManyToOne(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are Vendor entities.</summary>
   	    ''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="vendorInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the Sortclauses property</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses as SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' The caller sets the limit and ordering, and the paging arguments stay at 0.
			Return GetMultiManyToOne(vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets the entity collection which has a m:1 relation with the instance. If any. These are Vendor entities.</summary>
		''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="vendorInstance">Pass along an existing instance of the entity which is on the one side, or null/nothing. If not null/nothing, it will be used to add any existing entities to the 'many' side of the relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the Sortclauses property</param>
		''' <param name="Filter">IPredicate which can contain a filter for the entities to retrieve, or a bucket with 'OR' aggregates. Set to nothing if not used.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses as SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Every GetMultiManyToOne overload ends up here. Without a vendor this is an ordinary
			' filtered GetMulti with no relations. With a vendor, the DAO receives the instance
			' together with the filter.
			dim wasSuccesful as boolean = False
			dim hasVendorInstance as boolean = false
			' True exactly when vendorInstance is not Nothing. Starting the OrElse from False adds
			' no other condition.
			hasVendorInstance = hasVendorInstance OrElse (not (vendorInstance is nothing))
			if(not hasVendorInstance) then
				' The IPredicateExpression filter is handed on as a plain IPredicate, and a
				' Nothing filter stays Nothing. This branch returns before the Clear below, so
				' this method clears nothing on this path and leaves that to the base GetMulti.
				wasSuccesful = Me.GetMulti(CType(Filter, IPredicate), maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
				return wasSuccesful
			end if

			' Unless SuppressClearInGetMulti is set, the current contents are removed so the
			' fetched entities replace them. With it set, fetched entities are added to whatever
			' the collection already holds.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' The DAO fills this collection itself and builds each entity with EntityFactoryToUse.
			' The return value is only the success flag.
			wasSuccesful = dao.GetMulti (Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, vendorInstance, pageNumber, pageSize)
			Return wasSuccesful
		End Function

		''' <summary>Deletes all related entities of type 'RequestForProposalEntity' to this entity. Deletes directly as well as uses a recycled preallocated query, so should only be used if bulk deletes are often executed.</summary>
		''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="vendorInstance">The pre-loaded entity instance to delete the related entities for</param>
		''' <returns>The number of deleted entitites</returns>
		Public Function DeleteMultiManyToOne(ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			' Deletes in the database, inside the collection's Transaction, the proposals related
			' to vendorInstance. This method does not remove anything from the collection, so
			' entities already loaded can stay in memory after their rows are gone.
			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			dim deletedEntities as Integer = dao.DeleteMulti( Me.Transaction, vendorInstance)
			return deletedEntities
		End Function

		''' <summary>Updates all related entities of type 'RequestForProposalEntity' to this entity. Updates directly as well as uses a recycled preallocated query, so should only be used if bulk updates are often executed.</summary>
		''' <remarks>Uses the RequestForProposal.VendorId - Vendor.VendorId m:1 relation</remarks>
		''' <param name="entityWithNewValues">the entity which contains the new values, all entities of type 'RequestForProposalEntity' related to 'vendorInstance' will be updated with its values.</param>
		''' <param name="vendorInstance">The pre-loaded entity instance to update the related entities for</param>
		''' <returns>The number of updated entities.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.RequestForProposalEntity, ByVal vendorInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' Writes the values of entityWithNewValues to the proposals related to vendorInstance,
			' inside the collection's Transaction. Entities already loaded in this collection are
			' not refreshed by this method. The result is the count the DAO returns.
			dim updatedObjects as Integer = dao.UpdateMulti (entityWithNewValues, Me.Transaction, vendorInstance)
			return updatedObjects
		End Function

		''' <summary>Gets the collection of related entities of type InventoryItemEntity to this entity using the N:M relation defined in the database. This overload without a sortExpression will sort on the primary key of the elements in the returned collection (if any)</summary>
  		''' <remarks>Uses the RequestForProposal - InventoryItem N:M relation. The relation is defined in the DB as N:M.</remarks>
		''' <param name="inventoryItemInstance">If calling into this method with an existing N-side instance (inventoryItemInstance), set it here, otherwise existing instances in the 'many' side collection are not refetched. If calling this method without an instance, set it to NULL</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Uses the collection's own limit and sort order and no paging.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Gets the collection of related entities of type InventoryItemEntity to this entity using the N:M relation defined in the database</summary>
  		''' <remarks>Uses the RequestForProposal - InventoryItem N:M relation</remarks>
		''' <param name="inventoryItemInstance">If calling into this method with an existing N-side instance (inventoryItemInstance), set it here, otherwise existing instances in the 'many' side collection are not refetched. If calling this method without an instance, set it to NULL</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to sort on the primary key.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Paging arguments stay at 0.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets the collection of related entities of type InventoryItemEntity to this entity using the N:M relation defined in the database</summary>
		''' <remarks>Uses the RequestForProposal - InventoryItem N:M relation</remarks>
		''' <param name="inventoryItemInstance">If calling into this method with an existing N-side instance (inventoryItemInstance), set it here, otherwise existing instances in the 'many' side collection are not refetched. If calling this method without an instance, set it to NULL</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to sort on the primary key.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Unlike the m:1 fetch there is no separate path when inventoryItemInstance is
			' Nothing. The Clear and the DAO call always run, and the DAO receives the instance as
			' given.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' The DAO fills this collection, so the entities it receives are built by
			' EntityFactoryToUse, just as in the m:1 fetch.
			return dao.GetMultiUsingInventoryItemCollectionViaRequestForProposalDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets the collection of related entities of type InventoryItemEntity to this entity using the N:M relation defined in the database. This overload with a sortExpression will sort on the primary key of the elements in the returned collection (if any)</summary>
  		''' <remarks>Uses the RequestForProposal - InventoryItem N:M relation. The relation is defined in the DB as N:M.</remarks>
		''' <param name="inventoryItemInstance">If calling into this method with an existing N-side instance (inventoryItemInstance), set it here, otherwise existing instances in the 'many' side collection are not refetched. If calling this method without an instance, set it to NULL</param>
		''' <param name="prefetchPathToUse">The path to elements which should be prefetched / eagerly fetched, together with this parent element.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Hands on to the prefetch overload using the collection's own limit and sort order.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets the collection of related entities of type InventoryItemEntity to this entity using the N:M relation defined in the database</summary>
  		''' <remarks>Uses the RequestForProposal - InventoryItem N:M relation</remarks>
		''' <param name="inventoryItemInstance">If calling into this method with an existing N-side instance (inventoryItemInstance), set it here, otherwise existing instances in the 'many' side collection are not refetched. If calling this method without an instance, set it to NULL</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to sort on the primary key.</param>
		''' <param name="prefetchPathToUse">The path to elements which should be prefetched / eagerly fetched, together with this parent element.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaRequestForProposalDetail(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch variant has no paging parameters. Clearing follows the same
			' SuppressClearInGetMulti rule as the other fetches.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' prefetchPathToUse names the related entities that are fetched together with this
			' collection's entities.
			Return dao.GetMultiUsingInventoryItemCollectionViaRequestForProposalDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this collection all entites which adhere to the search filter specified, which will be used to search on the primary key of the table targeted. It will return a datatable containing the key values of all entities found.</summary>
		''' <remarks>No floating point fields should be in the primary key of the entity, otherwise the retrieval can fail.</remarks>
		''' <param name="selectFilter">Predicate expression used as the where clause</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. Pass Nothing to leave it to the default sorting found in the DefaultSortExpression Property</param>
		''' <returns>A DataTable or Nothing in case the resultset was empty</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Static, so no collection instance is involved and no Transaction is passed. The
			' query is not part of any transaction a collection has open.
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
			' relations lets the filter refer to fields of related entities. This overload passes
			' 0 for page number and page size.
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
			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' The DAO takes the limit and sort order before the filter, which differs from this
			' method's parameter order. Keep that order when editing the call.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value of type 'Object' </summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalFieldIndex, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
			' Plain aggregate over the whole table, with no expression, filter, relations or group
			' by.
			return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value of type 'Object'  default value if the query didn't yield any results. Used for example with aggregates </summary>
		''' <remarks>Not usable for fields of type varbinary(max), text and image, and nToriented fields like XML / hierarchy</remarks>
		''' <param name="fieldIndex">FieldIndex of the field to apply aggregate to.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
	    ''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <returns>the scalar value, or Nothing if an error occurred.</returns>
	    ''' <exception cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMQueryConstructionException">When one or more Filter Bucket have no predicates specified (has bucket, but is empty)</exception>
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
			' Adds an expression, with no filter, relations or group by.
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
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) as Object
			' Adds a filter. Relations and group by stay Nothing.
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
		Public Function GetScalar(ByVal fieldIndex As RequestForProposalFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, groupByClause As IGroupByCollection) as Object
			' Only the group by collection is passed on, and relations stays Nothing. A filter on
			' fields of related entities needs the overload that takes relations.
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
		Public Overridable Function GetScalar(ByVal fieldIndex As RequestForProposalFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) as Object
			' The field set has room for exactly one field, because the query returns a single
			' value.
			Dim fieldsToFetch As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression replaces any expression the new field already carries. A
			' Nothing argument never removes an existing one and only assigns Nothing when the
			' field has none anyway.
			if(fieldsToFetch(0).ExpressionToApply is nothing OrElse (not (expressionToExecute is nothing))) then
				fieldsToFetch(0).ExpressionToApply = expressionToExecute
			end if
			' Same rule for the aggregate: a value other than None overrides the field's
			' aggregate, while None from the caller leaves an existing aggregate in place.
			if(fieldsToFetch(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) then
				fieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
			end if

			Dim dao As RequestForProposalDAO = DAOFactory.CreateRequestForProposalDAO()
			' Runs inside the collection's Transaction, so the value is read in the same
			' transaction as the fetches and bulk changes made through this instance.
			return dao.GetScalar(fieldsToFetch, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance used by the base class for this collection's entities.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class uses this DAO for the operations it performs itself. It has to stay
			' the RequestForProposal DAO so those operations and the methods above work on the
			' same entity.
			Return DAOFactory.CreateRequestForProposalDAO()
		End Function

		''' <summary>Creates a new transaction object with the given isolation level and name.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions the base class starts are built as this project's Transaction type with
			' the requested isolation level and name.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
#End Region

#Region "Custom DAO event Handlers"

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
