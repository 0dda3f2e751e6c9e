Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	''' <summary>
	''' Typed collection of CustomerReceiptVoucherEntity objects that loads, updates and deletes
	''' rows through CustomerReceiptVoucherDAO. Every instance method that calls the DAO passes
	''' Me.Transaction, so that work runs in whatever transaction this collection holds.
	''' </summary>
	<Serializable()> _
	Public Class CustomerReceiptVoucherCollection
		Inherits EntityCollectionBase(Of CustomerReceiptVoucherEntity)
		''' <summary> CTor</summary>
		Public Sub New()
			' This factory becomes EntityFactoryToUse, which GetMultiManyToOne hands to the DAO to
			' create the fetched entities.
			MyBase.New(New CustomerReceiptVoucherEntityFactory())
		End Sub

		''' <summary> CTor which will put all entity objects from <i>initialContents</i> into this collection.</summary>
		''' <param name="initialContents">Initial contents of this collection.</param>
		''' <remarks>No clones are made of the entities in <i>intialContents</i>.</remarks>
		Public Sub New(ByVal initialContents As IList(Of CustomerReceiptVoucherEntity))
			' The entities are added as given; the factory set here only matters for later fetches
			' into this collection.
			MyBase.New(New CustomerReceiptVoucherEntityFactory())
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



		''' <summary>Retrieves in this CustomerReceiptVoucherCollection all CustomerReceiptVoucherEntity objects which have data in common with the specified related Entities.</summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		''' <param name="currencyInstance">CurrencyMasterEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		''' <param name="customerInstance">BusinessPartnerMasterEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the CustomerReceiptVoucherEntity objects to return</param>
		Public Function GetMultiManyToOne(bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, no extra filter,
			' and page 0 of size 0, which means no paging.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerReceiptVoucherCollection all CustomerReceiptVoucherEntity objects which have data in common with the specified related Entities.</summary>
		Public Function GetMultiManyToOne(bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Same defaults as above, with the caller's Filter added.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerReceiptVoucherCollection all CustomerReceiptVoucherEntity objects which have data in common with the specified related Entities.</summary>
		Public Function GetMultiManyToOne(bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' Page 0 with size 0 returns the whole result, capped only by
			' maxNumberOfItemsToReturn.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>Retrieves in this CustomerReceiptVoucherCollection all CustomerReceiptVoucherEntity objects which have data in common with the specified related Entities.</summary>
		Public Overridable Function GetMultiManyToOne(bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' If all six related instances are Nothing, this behaves as a plain GetMulti with
			' Filter alone. Otherwise the DAO fetches with the related instances and Filter, and
			' its result is returned unchanged.
			Dim dao As CustomerReceiptVoucherDAO
			Dim useFilter As Boolean = False
			' useFilter becomes True as soon as any one of the six related instances is set. For
			' example, only customerInstance given is enough to take the DAO path.
			useFilter = useFilter Or (bankInstance IsNot Nothing)
			useFilter = useFilter Or (bankAccountInstance IsNot Nothing)
			useFilter = useFilter Or (cashAccountInstance IsNot Nothing)
			useFilter = useFilter Or (currencyInstance IsNot Nothing)
			useFilter = useFilter Or (customerInstance IsNot Nothing)
			useFilter = useFilter Or (paymentTypeInstance IsNot Nothing)
			If Not useFilter Then
				' No related entity given: use the base fetch with Filter, no relations, and the
				' same limit, sort and paging.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The clear happens only on this path. With SuppressClearInGetMulti set, the fetched
			' rows are added to the entities already held.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			dao = DAOFactory.CreateCustomerReceiptVoucherDAO()
			' All six related instances are typed IEntity, so swapping any two still compiles but
			' filters on the wrong relation. Keep the order bank, bank account, cash account,
			' currency, customer, payment type.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes from the persistent storage all CustomerReceiptVoucher entities which have data in common with the specified related Entities.</summary>
		''' <returns>Number of deleted CustomerReceiptVoucherEntity objects</returns>
		Public Function DeleteMultiManyToOne(bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity) As Integer
			' Deletes directly in storage. This collection is not passed to the DAO, so any
			' entities it already holds remain in it.
			Dim dao As CustomerReceiptVoucherDAO = DAOFactory.CreateCustomerReceiptVoucherDAO()
			Return dao.DeleteMulti(Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance)
		End Function
		''' <summary>Updates in the persistent storage all CustomerReceiptVoucher entities which have data in common with the specified related Entities.</summary>
		''' <param name="entityWithNewValues">CustomerReceiptVoucherEntity object holding the new values to update the related CustomerReceiptVoucherEntity objects with</param>
		''' <returns>Number of updated CustomerReceiptVoucherEntity objects</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As CustomerReceiptVoucherEntity, bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, currencyInstance As IEntity, customerInstance As IEntity, paymentTypeInstance As IEntity) As Integer
			' Updates directly in storage. This collection is not passed to the DAO, so its own
			' entities are not refreshed with the new values.
			Dim dao As CustomerReceiptVoucherDAO = DAOFactory.CreateCustomerReceiptVoucherDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance)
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
			Dim dao As CustomerReceiptVoucherDAO = DAOFactory.CreateCustomerReceiptVoucherDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate is applied on.</summary>
		Public Function GetScalar(fieldIndex As CustomerReceiptVoucherFieldIndex, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		Public Function GetScalar(fieldIndex As CustomerReceiptVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered by the filter specified.</summary>
		Public Function GetScalar(fieldIndex As CustomerReceiptVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered and grouped by the clauses specified.</summary>
		Public Function GetScalar(fieldIndex As CustomerReceiptVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Nothing fills the relations slot here. The full overload takes relations before
			' groupByClause.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified, filtered and grouped by the clauses specified, using the relations specified.</summary>
		Public Overridable Function GetScalar(fieldIndex As CustomerReceiptVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' Builds a one-field projection so the DAO returns a single value. The checks below
			' change the factory's defaults for that field only when the caller supplies
			' something.
			Dim dao As CustomerReceiptVoucherDAO
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A Nothing expression keeps any expression the factory attached to the field. A
			' non-Nothing one replaces it.
			If (fields(0).ExpressionToApply Is Nothing) OrElse (expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' AggregateFunction.None keeps the field's own aggregate, and any other value replaces
			' it. For example, a field default of None with Sum passed gives Sum.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateCustomerReceiptVoucherDAO()
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Must return the DAO for this entity type. Any other DAO would point base-class
			' operations at a different entity.
			Return DAOFactory.CreateCustomerReceiptVoucherDAO()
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
