Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	''' <summary>
	''' Typed collection of CustomerQuotationDetailEntity objects that loads, updates and deletes
	''' rows through CustomerQuotationDetailDAO. Every instance method that calls the DAO passes
	''' Me.Transaction, so that work runs in whatever transaction this collection holds.
	''' </summary>
	<Serializable()> _
	Public Class CustomerQuotationDetailCollection
		Inherits EntityCollectionBase(Of CustomerQuotationDetailEntity)
		''' <summary> CTor</summary>
		Public Sub New()
			' This factory becomes EntityFactoryToUse, which GetMultiManyToOne hands to the DAO to
			' create the fetched entities.
			MyBase.New(New CustomerQuotationDetailEntityFactory())
		End Sub

		''' <summary> CTor which will put all entity objects from <i>initialContents</i> into this collection.</summary>
		''' <param name="initialContents">Initial contents of this collection.</param>
		''' <remarks>No clones are made of the entities in <i>intialContents</i>.</remarks>
		Public Sub New(ByVal initialContents As IList(Of CustomerQuotationDetailEntity))
			' The entities are added as given; the factory set here only matters for later fetches
			' into this collection.
			MyBase.New(New CustomerQuotationDetailEntityFactory())
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The supplied factory is the one later fetches use to create entities, through
			' EntityFactoryToUse.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary> CTor</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Needed to deserialize the Serializable collection; without it a serialized instance
			' cannot be rebuilt.
			MyBase.New(info, context)
		End Sub


		#Region "Custom Methods"
#Region "Original Generated Code (Do not modify)"



		''' <summary>Retrieves in this CustomerQuotationDetailCollection all CustomerQuotationDetailEntity objects which have data in common with the specified related Entities.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		Public Function GetMultiManyToOne(customerQuotationInstance As IEntity, inventoryItemInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, no extra filter,
			' and page 0 of size 0, which means no paging.
			Return GetMultiManyToOne(customerQuotationInstance, inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerQuotationDetailCollection all CustomerQuotationDetailEntity objects which have data in common with the specified related Entities.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		Public Function GetMultiManyToOne(customerQuotationInstance As IEntity, inventoryItemInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Same defaults as above, with the caller's Filter added.
			Return GetMultiManyToOne(customerQuotationInstance, inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerQuotationDetailCollection all CustomerQuotationDetailEntity objects which have data in common with the specified related Entities.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		Public Function GetMultiManyToOne(customerQuotationInstance As IEntity, inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' Page 0 with size 0 returns the whole result, capped only by
			' maxNumberOfItemsToReturn.
			Return GetMultiManyToOne(customerQuotationInstance, inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerQuotationDetailCollection all CustomerQuotationDetailEntity objects which have data in common with the specified related Entities.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to return</param>
		Public Overridable Function GetMultiManyToOne(customerQuotationInstance As IEntity, inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' If both related instances are Nothing, this behaves as a plain GetMulti with Filter
			' alone. Otherwise the DAO fetches with the related instances and Filter, and its
			' result is returned unchanged.
			Dim dao As CustomerQuotationDetailDAO
			Dim useFilter As Boolean = False
			' useFilter becomes True as soon as either related instance is set.
			useFilter = useFilter Or (customerQuotationInstance IsNot Nothing)
			useFilter = useFilter Or (inventoryItemInstance IsNot Nothing)
			If Not useFilter Then
				' No related entity given: use the base fetch with Filter, no relations, and the
				' same limit, sort and paging.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The clear happens only on this path. With SuppressClearInGetMulti set, the fetched
			' rows are added to the entities already held.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			dao = DAOFactory.CreateCustomerQuotationDetailDAO()
			' Both related instances are typed IEntity, so swapping them still compiles but
			' filters on the wrong relation. Keep the order the DAO declares.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, customerQuotationInstance, inventoryItemInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes from the persistent storage all CustomerQuotationDetail entities which have data in common with the specified related Entities.</summary>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to delete</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to delete</param>
		''' <returns>Number of deleted CustomerQuotationDetailEntity objects</returns>
		Public Function DeleteMultiManyToOne(customerQuotationInstance As IEntity, inventoryItemInstance As IEntity) As Integer
			' Deletes directly in storage. This collection is not passed to the DAO, so any
			' entities it already holds remain in it.
			Dim dao As CustomerQuotationDetailDAO = DAOFactory.CreateCustomerQuotationDetailDAO()
			Return dao.DeleteMulti(Me.Transaction, customerQuotationInstance, inventoryItemInstance)
		End Function
		''' <summary>Updates in the persistent storage all CustomerQuotationDetail entities which have data in common with the specified related Entities.</summary>
		''' <param name="entityWithNewValues">CustomerQuotationDetailEntity object holding the new values to update the related CustomerQuotationDetailEntity objects with</param>
		''' <param name="customerQuotationInstance">CustomerQuotationEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to update</param>
		''' <param name="inventoryItemInstance">InventoryStoreItemMasterEntity instance to use as a filter for the CustomerQuotationDetailEntity objects to update</param>
		''' <returns>Number of updated CustomerQuotationDetailEntity objects</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As CustomerQuotationDetailEntity, customerQuotationInstance As IEntity, inventoryItemInstance As IEntity) As Integer
			' Updates directly in storage. This collection is not passed to the DAO, so its own
			' entities are not refreshed with the new values.
			Dim dao As CustomerQuotationDetailDAO = DAOFactory.CreateCustomerQuotationDetailDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, customerQuotationInstance, inventoryItemInstance)
		End Function

		''' <summary> Gets a datatable containing the selected DataRows (or one datatable if more resultsets were required).
		''' <br/><br/>
		''' When this is passed to a DataAdapter, make sure you will call the method ContinueRowUpdate() on the DataAdapter during the rowupdate event, otherwise the DataAdapter.Update() will not work properly.
		''' </summary>
		''' <returns>datatable ready to be filled by a DataAdapter of the current selected (through the 2 GetMultiAsDataTable() methods) datarows.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' No relations and page 0 of size 0: a single unpaged result set.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary> Gets a datatable containing the selected DataRows (or one datatable if more resultsets were required).
		''' <br/><br/>
		''' When this is passed to a DataAdapter, make sure you will call the method ContinueRowUpdate() on the DataAdapter during the rowupdate event, otherwise the DataAdapter.Update() will not work properly.
		''' </summary>
		''' <returns>datatable ready to be filled by a DataAdapter of the current selected (through the 2 GetMultiAsDataTable() methods) datarows.</returns>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Page 0 of size 0 means no paging. maxNumberOfItemsToReturn still limits the first
			' result set.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary> Gets a datatable containing the selected DataRows (or one datatable if more resultsets were required).
		''' <br/><br/>
		''' When this is passed to a DataAdapter, make sure you will call the method ContinueRowUpdate() on the DataAdapter during the rowupdate event, otherwise the DataAdapter.Update() will not work properly.
		''' </summary>
		''' <returns>datatable ready to be filled by a DataAdapter of the current selected (through the 2 GetMultiAsDataTable() methods) datarows.</returns>
		''' <remarks> Uses paging if pagesize > 0 by executing a lazy load. If relations are specified, these are added as further resultsets by performing
		''' a second query. In that case, a relation has to be present in the relations collection which starts from the entity for which the collection
		''' is filled. If the chain is deeper, deeper relations have to be recursively present in the related relations of the relations collection.<br/>
		''' Not more than 3 resultsets are supported. Specify maxNumberOfItemsToReturn > 0 to limit the number of items returned to a specific number.
		''' In a multi resultset query, the maxnumberofitemstoreturn is only applied on the first query, not on the subsequent ones.<br/>
		''' Please ensure your filter clauses in your predicate expressions don't clash with the specified relations, otherwise who knows what will end up in the
		''' resultset.
		''' </remarks>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Shared, so no collection transaction is available and none is passed. The DAO takes
			' the limit and sort before the filter, unlike this signature.
			Dim dao As CustomerQuotationDetailDAO = DAOFactory.CreateCustomerQuotationDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate is applied on.</summary>
		Public Function GetScalar(fieldIndex As CustomerQuotationDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		Public Function GetScalar(fieldIndex As CustomerQuotationDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered by the filter specified.</summary>
		Public Function GetScalar(fieldIndex As CustomerQuotationDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered and grouped by the clauses specified.</summary>
		Public Function GetScalar(fieldIndex As CustomerQuotationDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Nothing fills the relations slot here. The full overload takes relations before
			' groupByClause.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered and grouped by the clauses specified, using the relations specified.</summary>
		Public Overridable Function GetScalar(fieldIndex As CustomerQuotationDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' Builds a one-field projection so the DAO returns a single value. The checks below
			' change the factory's defaults for that field only when the caller supplies
			' something.
			Dim dao As CustomerQuotationDetailDAO
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A Nothing expression keeps any expression the factory attached to the field. A
			' non-Nothing one replaces it.
			If (fields(0).ExpressionToApply Is Nothing) OrElse (expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' AggregateFunction.None keeps the field's own aggregate, and any other value replaces
			' it. For example, a field default of None with Count passed gives Count.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateCustomerQuotationDetailDAO()
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Must return the DAO for this entity type. Any other DAO would point base-class
			' operations at a different entity.
			Return DAOFactory.CreateCustomerQuotationDetailDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Transactions created for this collection use the project's HelperClasses.Transaction
			' type with the requested isolation level and name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
#Region "Included code"
#End Region


		#End Region
#End Region

	End Class
End Namespace
