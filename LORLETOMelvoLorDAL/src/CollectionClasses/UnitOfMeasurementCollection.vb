Option Strict On
Option Explicit On


Imports System
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
	''' <summary>
	''' Typed collection of UnitOfMeasurementEntity instances. It is marked Serializable, so the
	''' protected deserialization constructor must stay. Instance fetch methods fill this collection
	''' in place. Shared methods return a DataTable and use no collection instance. The many-to-many
	''' fetch methods exist only in builds where CF is not defined.
	''' </summary>
	<Serializable()> _
	Public Class UnitOfMeasurementCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.UnitOfMeasurementEntity)

		Public Sub New()
			' The default factory decides which entity instances every fetch into this collection
			' creates.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.UnitOfMeasurementEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.UnitOfMeasurementEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.UnitOfMeasurementEntityFactory())
			' Items are added only after base construction, so the default factory is already set;
			' an empty list leaves the collection empty.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>
		''' This factory is the one the GetMulti methods pass to the DAO as EntityFactoryToUse, so
		''' it decides what a fetch creates.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>
		''' Used by .NET serialization when a serialized collection is read back; the base class
		''' restores the state.
		''' </summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub


#If Not CF Then

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the category entity passed in.
		''' </summary>
		''' <param name="categoryInstance">Category entity instance</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(ByVal categoryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Falls back to the collection's own MaxNumberOfItemsToReturn and SortClauses, and
			' passes 0 for page number and page size, so the fetch is not paged.
			Return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the category entity passed in.
		''' </summary>
		''' <param name="categoryInstance">Category entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(ByVal categoryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' The caller's limit and sorting are used as given; page number and page size of 0
			' leave the fetch unpaged.
			Return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the category entity passed in.
		''' </summary>
		''' <param name="categoryInstance">Category entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(ByVal categoryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' Unless SuppressClearInGetMulti is set, existing entities are removed so the
			' collection holds only this fetch's result. When it is set, fetched entities are
			' added to what is already there. The clear runs before the fetch, so a fetch
			' returning false still leaves the collection emptied.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created on every call; none is kept on the collection.
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			' Me is passed as the target, so the DAO fills this collection in place.
			' Me.Transaction lets the read run inside a transaction the collection takes part in.
			Return dao.GetMultiUsingCategoryCollectionViaInventoryItem(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, categoryInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the category entity passed in.
		''' </summary>
		''' <param name="categoryInstance">Category entity instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(ByVal categoryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' No overload combines a prefetch path with paging. This one routes to the Overridable
			' prefetch variant with the collection's limit and sorting.
			Return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the category entity passed in.
		''' </summary>
		''' <param name="categoryInstance">Category entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(ByVal categoryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Only the prefetch variant is Overridable. The plain and paged fetches go through the
			' non-overridable paged overload, so overriding this changes prefetch fetches alone.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			' Same in-place fill and transaction as the paged overload, with the prefetch path
			' handed on for related entities.
			Return dao.GetMultiUsingCategoryCollectionViaInventoryItem(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, categoryInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the manufacturer entity passed in.
		''' </summary>
		''' <param name="manufacturerInstance">Manufacturer entity instance</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Same defaults as the category variant: collection limit and sorting, no paging.
			Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the manufacturer entity passed in.
		''' </summary>
		''' <param name="manufacturerInstance">Manufacturer entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Page number and page size of 0 mean the fetch is not paged.
			Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the manufacturer entity passed in.
		''' </summary>
		''' <param name="manufacturerInstance">Manufacturer entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' Clears before fetching unless SuppressClearInGetMulti is set; a failed fetch still
			' leaves the collection emptied.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			' Fills Me in place under Me.Transaction, joining through InventoryItem to the given
			' manufacturer.
			Return dao.GetMultiUsingManufacturerCollectionViaInventoryItem(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the manufacturer entity passed in.
		''' </summary>
		''' <param name="manufacturerInstance">Manufacturer entity instance</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Routes to the Overridable prefetch variant with the collection defaults; paging and
			' a prefetch path cannot be combined.
			Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this UnitOfMeasurementCollection all UnitOfMeasurementEntity objects which are related via InventoryItem to the manufacturer entity passed in.
		''' </summary>
		''' <param name="manufacturerInstance">Manufacturer entity instance</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Overriding this affects only prefetch fetches by manufacturer; the plain and paged
			' ones use the non-overridable overload.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			Return dao.GetMultiUsingManufacturerCollectionViaInventoryItem(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function

#End If

		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
			' Shared, so no collection instance is involved; relations are Nothing and paging is
			' off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As System.Data.DataTable
			' Relations allow the filter and sorting to use fields of related entities; paging
			' stays off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' Retrieves a set of entities as a DataTable according to the filter (or no filter, all entities) passed in. If sortClauses is empty, 
		''' no sorting is performed and the resultset is returned in undefined order. The maximum amount of elements to retrieve is specified 
		''' in maxNumberOfItemsToReturn. If set to 0, all elements which comply to filter will be retrieved.
		''' </summary>
		''' <param name="selectFilter">Predicate expression to use as where clause. Can be Nothing, in that case it's ignored.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, the default sorting of the DBMS is used.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>A DataTable with the resultset of the fetch action.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As System.Data.DataTable
			' No transaction is passed to the DAO, unlike the instance GetScalar methods, which
			' pass Me.Transaction.
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			' The DAO takes its arguments in a different order than this method: limit and sorting
			' first, then filter and relations. Keep the mapping intact when either signature
			' changes.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UnitOfMeasurementFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate runs
			' over every row of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UnitOfMeasurementFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UnitOfMeasurementFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			' Relations and group-by stay Nothing, so one value is computed over the filtered
			' rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="groupByClause">group by clause to group results</param>
		''' <returns>The scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As UnitOfMeasurementFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations stay Nothing, so the query covers only this entity's table.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Gets a scalar result value, which is calculated by a db function or aggregate, directed by the parameters.
		''' </summary>
		''' <param name="fieldIndex">Index of field of which the function has to be applied.</param>
		''' <param name="expressionToExecute">A custom expression to execute. This will override the other two parameters</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="relations">Set of relations to execute query over.</param>
		''' <param name="groupByClause">group by clause to group results</param>
		''' <returns>The scalar value.</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As UnitOfMeasurementFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A one-slot field set: the query selects exactly one column, and its value is the
			' scalar returned.
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field expression made by the factory is kept unless the caller passes one. Any
			' non-Nothing argument replaces it. When both are Nothing, the assignment changes
			' nothing.
			If (fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. For example, a field preset with Sum keeps
			' Sum when the caller passes None, and passing Count replaces it with Count.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As UnitOfMeasurementDAO = DAOFactory.CreateUnitOfMeasurementDAO()
			' Runs inside Me.Transaction when one is set, unlike the shared DataTable fetch.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		''' <returns>Fully initialized DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' Must return a DAO for the same entity as this collection, because base-class code
			' uses whatever this returns.
			Return DAOFactory.CreateUnitOfMeasurementDAO()
		End Function
		
		''' <summary>
		''' Returns a new isolated Transaction object.
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' Transactions started through this collection use the project's own Transaction class
			' with the given isolation level and name.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

	End Class


End Namespace
