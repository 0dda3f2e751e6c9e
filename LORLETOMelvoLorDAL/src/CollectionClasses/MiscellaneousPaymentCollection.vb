Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses

	''' <summary>Collection class which is used to contain a set of <see cref="MiscellaneousPaymentEntity">MiscellaneousPaymentEntity</see> instances.</summary>
	<Serializable()> _
	Public Class MiscellaneousPaymentCollection
		Inherits EntityCollectionBase(Of MiscellaneousPaymentEntity)

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			' The factory set here decides which entity type the fetches build. It is reached
			' through EntityFactoryToUse.
			MyBase.New(New MiscellaneousPaymentEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of the collection.</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of MiscellaneousPaymentEntity))
			' The factory must be in place before AddRange, because the base is built with it
			' first. The given entities are then added to this collection.
			MyBase.New(New MiscellaneousPaymentEntityFactory())
			MyBase.AddRange(initialContents)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' A caller-supplied factory replaces the default one for every fetch that passes
			' EntityFactoryToUse to the DAO.
			MyBase.New(entityFactoryToUse)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="info">Serialization info</param>
		''' <param name="context">Serialization context</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This constructor is needed because the class is Serializable. It rebuilds the
			' collection from the serialized data that the base constructor reads.
			MyBase.New(info, context)
		End Sub


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method retrieves all entities related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Boolean
			' Passing Nothing for the filter and 0, 0 for paging hands the work to the full
			' overload. The limit and sort come from the collection's own settings, so anything
			' set on those properties applies here.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method retrieves all entities related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="Filter">Extra filter to limit the MiscellaneousPaymentEntity objects to return. Only Fields of MiscellaneousPaymentEntity can be specified in this Predicate</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' The extra filter is combined with the reference arguments only when at least one
			' reference is non-Nothing. Otherwise it is the only condition.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method retrieves all entities related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param><param name="sortClauses">The order by specifications for the sorting order.</param><param name="Filter">Extra filter to limit the MiscellaneousPaymentEntity objects to return. Only Fields of MiscellaneousPaymentEntity can be specified in this Predicate</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Paging is left at 0, 0, as in every overload here that has no paging parameters.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method retrieves all entities related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param><param name="sortClauses">The order by specifications for the sorting order.</param><param name="Filter">Extra filter to limit the MiscellaneousPaymentEntity objects to return. Only Fields of MiscellaneousPaymentEntity can be specified in this Predicate</param><param name="pageNumber">Page number to retrieve</param><param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim useAsFilter As Boolean = False
			' A single non-Nothing reference is enough to take the relation-based path below.
			' OrElse stops checking once one is found, and the result does not depend on which
			' reference it was.
			useAsFilter = useAsFilter OrElse (accountChequeInstance IsNot Nothing)
			useAsFilter = useAsFilter OrElse (bankAccountInstance IsNot Nothing)
			useAsFilter = useAsFilter OrElse (cashAccountInstance IsNot Nothing)
			useAsFilter = useAsFilter OrElse (currencyInstance IsNot Nothing)
			useAsFilter = useAsFilter OrElse (payeeInstance IsNot Nothing)
			useAsFilter = useAsFilter OrElse (paymentTypeInstance IsNot Nothing)
			' If all six references are Nothing, the call becomes a plain filtered fetch through
			' the base GetMulti. No relations are joined and no prefetch path is used, so only
			' Filter, the limit, the sort and the paging take effect.
			If Not useAsFilter Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Unless SuppressClearInGetMulti is set, the collection is emptied before the DAO
			' fills it. With the flag set, the entities already held stay in the collection next
			' to the ones fetched now.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' Me is passed so the DAO fills this instance rather than a new collection. New
			' entities come from EntityFactoryToUse, so a factory given to the constructor takes
			' effect here. The base Transaction is passed so the fetch runs inside any transaction
			' this collection takes part in.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes a set of MiscellaneousPaymentEntity instances, using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method deletes all entities related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to delete</param>
		''' <returns>The amount of objects affected.</returns>
		Public Function DeleteMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			' Unlike GetMultiManyToOne, this method has no branch for the case where every
			' reference is Nothing. All six go to the DAO exactly as given. The entities held in
			' this collection are neither read nor changed here; the delete goes only through the
			' DAO.
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			Return dao.DeleteMulti(MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance)
		End Function


		''' <summary>Updates a set of MiscellaneousPaymentEntity instances, using the passed in references, using the relations specified in this method.<br/><br/>
		''' This method updates all entities which are related through the relations specified and with at least 1 matching reference.</summary>
		''' <param name="entityWithNewValues">An entity containing the new value, with the fields to update set to the new value. For more information about how to use an UpdateValues entity: <seealso cref="UsingUpdateValuesEntitiesToUpdate" /></param><param name="accountChequeInstance">AccountChequeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param><param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param><param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param><param name="currencyInstance">CurrencyEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param><param name="payeeInstance">PayeeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param><param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to update</param>
		''' <returns>The amount of objects affected.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As MiscellaneousPaymentEntity, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' entityWithNewValues comes before the transaction in this DAO call, while DeleteMulti
			' takes the transaction first. Keep that order when editing. As with the delete, the
			' entities in this collection are not touched.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances, using a relation to MiscellaneousExpenseCollection through the entity MiscellaneousPaymentDetailEntity.</summary>
		''' <param name="miscellaneousExpenseInstance">MiscellaneousExpenseEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousExpenseInstance As IEntity) As Boolean
			' The collection's own limit and sort are used, with 0, 0 for paging as in the other
			' non-paging overloads.
			Return GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(miscellaneousExpenseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances, using a relation to MiscellaneousExpenseCollection through the entity MiscellaneousPaymentDetailEntity.</summary>
		''' <param name="miscellaneousExpenseInstance">MiscellaneousExpenseEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param><param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousExpenseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are used, with 0, 0 passed for paging.
			Return GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(miscellaneousExpenseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances, using a relation to MiscellaneousExpenseCollection through the entity MiscellaneousPaymentDetailEntity.</summary>
		''' <param name="miscellaneousExpenseInstance">MiscellaneousExpenseEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param><param name="sortClauses">The order by specifications for the sorting order.</param><param name="pageNumber">Page number to retrieve</param><param name="pageSize">Page size of the result page</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousExpenseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paging overload is not Overridable. Overriding the prefetch overload therefore
			' leaves the paged and non-paged fetches through the expense detail relation
			' unchanged.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' Me and EntityFactoryToUse are passed as in GetMultiManyToOne, so results land in
			' this collection and are built by its factory. This path never checks the reference
			' for Nothing; it goes to the DAO as given.
			Return dao.GetMultiUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, miscellaneousExpenseInstance, pageNumber, pageSize)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances, using a relation to MiscellaneousExpenseCollection through the entity MiscellaneousPaymentDetailEntity.</summary>
		''' <param name="miscellaneousExpenseInstance">MiscellaneousExpenseEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="prefetchPathToUse">Prefetch path to be used when prefetching related entities.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousExpenseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch calls always go to the Overridable overload that takes a prefetch path.
			' They use the collection's own MaxNumberOfItemsToReturn and SortClauses.
			Return GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(miscellaneousExpenseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Gets a collection of MiscellaneousPaymentEntity instances, using a relation to MiscellaneousExpenseCollection through the entity MiscellaneousPaymentDetailEntity.</summary>
		''' <param name="miscellaneousExpenseInstance">MiscellaneousExpenseEntity instance to use as a filter for the MiscellaneousPaymentEntity objects to return</param><param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param><param name="sortClauses">The order by specifications for the sorting order.</param><param name="prefetchPathToUse">Prefetch path to be used when prefetching related entities.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal miscellaneousExpenseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The same clear rule as the other fetches applies here. With the flag set, earlier
			' contents are kept and the fetched rows are added.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' This DAO overload takes a prefetch path but no page number or page size, so a
			' prefetched fetch is never paged.
			Return dao.GetMultiUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, miscellaneousExpenseInstance, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in this MiscellaneousPaymentCollection all MiscellaneousPaymentEntity rows which have to adhere the filter specified in <i>selectFilter</i> using the relations specified in <i>relations</i>. It returns the result set in 
		''' a newly created DataTable object or the one passed in <i>toFill</i>. This method compares to calling GetMultiAsDataTable with a dynamicList instance coming from the filter and relations
		''' and the selectedFields set to Nothing. When only a selection of fields of the related entities have to be aggregated, use the GetMultiAsDataTable method with the fieldsToReturn parameter set to
		''' the fields which have to be returned. 
		''' </summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <returns></returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' These data-table methods are Shared, so they have no collection state. No
			' Transaction, factory, limit or sort set on an instance is used; only the arguments
			' given reach the DAO.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Retrieves in this MiscellaneousPaymentCollection all MiscellaneousPaymentEntity rows which have to adhere the filter specified in <i>selectFilter</i> using the relations specified in <i>relations</i>. It returns the result set in 
		''' a newly created DataTable object or the one passed in <i>toFill</i>. This method compares to calling GetMultiAsDataTable with a dynamicList instance coming from the filter and relations
		''' and the selectedFields set to Nothing. When only a selection of fields of the related entities have to be aggregated, use the GetMultiAsDataTable method with the fieldsToReturn parameter set to
		''' the fields which have to be returned. 
		''' </summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">The related entities to link in</param>
		''' <returns></returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Retrieves in this MiscellaneousPaymentCollection all MiscellaneousPaymentEntity rows which have to adhere the filter specified in <i>selectFilter</i> using the relations specified in <i>relations</i>. It returns the result set in 
		''' a newly created DataTable object or the one passed in <i>toFill</i>. This method compares to calling GetMultiAsDataTable with a dynamicList instance coming from the filter and relations
		''' and the selectedFields set to Nothing. When only a selection of fields of the related entities have to be aggregated, use the GetMultiAsDataTable method with the fieldsToReturn parameter set to
		''' the fields which have to be returned. 
		''' </summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">The related entities to link in</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns></returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' A new DAO is created for each call, and nothing is kept between calls.
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' The DAO expects the limit and sort before the filter, which is a different order
			' from this method's parameters. Both relations and paging are forwarded unchanged.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves a scalar result value from the database, by executing an aggregate function on the field specified. Optionally it is possible to specify a predicateexpression which will be used to filter the rows which will be part of the aggregate. </summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified</param>
		''' <returns>A scalar value of the specified System.Type as the result of the aggregate function specified</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousPaymentFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Only a field and an aggregate are given. The expression, filter, relations and
			' group-by are all Nothing, so the aggregate covers every row of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value from the database, by executing an aggregate function on the field specified. Optionally it is possible to specify an expression which contains the field found in <em>fieldIndex</em> to apply the aggregate on, for example when using aggregates in calculated fields. Optionally it is possible to apply a Predicate to filter the rows for this aggregate.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
		''' <param name="expressionToExecute">Optional an expression to execute instead of directly applying the aggregate function on the field returned by <em>fieldIndex</em></param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified</param>
		''' <returns>A scalar value of the specified System.Type as the result of the aggregate function specified</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousPaymentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' An expression is supplied without a filter, so the aggregate still covers all rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value from the database, by executing an aggregate function on the field specified. Optionally it is possible to specify an expression which contains the field found in <em>fieldIndex</em> to apply the aggregate on, for example when using aggregates in calculated fields. Optionally it is possible to apply a Predicate to filter the rows for this aggregate.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
		''' <param name="expressionToExecute">Optional an expression to execute instead of directly applying the aggregate function on the field returned by <em>fieldIndex</em></param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified</param>
		''' <param name="Filter">Optional filter (predicate) with which a selection of entities is made on which the aggregate is applied.</param>
		''' <returns>A scalar value of the specified System.Type as the result of the aggregate function specified</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousPaymentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' The relations and group-by slots stay Nothing. Because no relations are joined, the
			' filter can only use fields reachable without a join.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value from the database, by executing an aggregate function on the field specified. Optionally it is possible to specify an expression which contains the field found in <em>fieldIndex</em> to apply the aggregate on, for example when using aggregates in calculated fields. Optionally it is possible to apply a Predicate to filter the rows for this aggregate.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
		''' <param name="expressionToExecute">Optional an expression to execute instead of directly applying the aggregate function on the field returned by <em>fieldIndex</em></param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified</param>
		''' <param name="Filter">Optional filter (predicate) with which a selection of entities is made on which the aggregate is applied.</param>
		''' <param name="groupByClause">Optional group by clause, if an aggregate with a group by is to be performed</param>
		''' <returns>A scalar value of the specified System.Type as the result of the aggregate function specified</returns>
		Public Function GetScalar(ByVal fieldIndex As MiscellaneousPaymentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Nothing fills the relations slot and the group-by clause goes in the last slot.
			' Swapping them would pass the group-by collection where relations are expected.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Retrieves a scalar result value from the database, by executing an aggregate function on the field specified. Optionally it is possible to specify an expression which contains the field found in <em>fieldIndex</em> to apply the aggregate on, for example when using aggregates in calculated fields. Optionally it is possible to apply a Predicate to filter the rows for this aggregate. Using the relations parameter it's possible to join relations to the query which are used in the filter and/or field to aggregate.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
		''' <param name="expressionToExecute">Optional an expression to execute instead of directly applying the aggregate function on the field returned by <em>fieldIndex</em></param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified</param>
		''' <param name="Filter">Optional filter (predicate) with which a selection of entities is made on which the aggregate is applied.</param>
		''' <param name="relations">The relations to join in</param>
		''' <param name="groupByClause">Optional group by clause, if an aggregate with a group by is to be performed</param>
		''' <returns>A scalar value of the specified System.Type as the result of the aggregate function specified</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As MiscellaneousPaymentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' This is a one-column field set. The scalar query selects exactly this single field,
			' so index 0 is the only slot that is filled and read.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept only when it already has one and the caller
			' passes Nothing. If the field has no expression, the caller's value is assigned even
			' when that value is Nothing. A non-Nothing argument always replaces whatever the
			' field carried.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. A field preset to Sum keeps Sum when the
			' caller passes None. It switches to Count when the caller passes Count. A field
			' preset to None takes whatever the caller passes, None included.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As MiscellaneousPaymentDAO = DAOFactory.CreateMiscellaneousPaymentDAO()
			' The fields, the transaction, the filter, the relations and the group-by clause are
			' passed in that order. The result is returned as the DAO gives it, typed as Object,
			' so callers cast it to the type the aggregate produces.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function


#Region "Custom Methods"

#End Region

#Region "Included Code"

#End Region

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO object</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Code in the base class uses this DAO for its own operations. It must stay the
			' miscellaneous payment DAO, or those operations would run against the wrong entity.
			Return DAOFactory.CreateMiscellaneousPaymentDAO()
		End Function


		''' <summary> Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel.</param>
		''' <param name="name">Name for the transaction.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Each call creates a new Transaction object with the given isolation level and name;
			' none is reused.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
