Imports System.Runtime.Serialization
Imports System.Security.Permissions

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary><see cref="CollectionBase"/> of type <see cref="WithdrawalEntity"/> which is designed to hold related entities.</summary>
	<Serializable()> _
	Public Class WithdrawalCollection 
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.WithdrawalEntity)

        #Region "Class Constructors"

		''' <summary>
		''' CTor. Initializes a new instance of the <see cref="WithdrawalCollection"/> class.
		''' </summary>
		Public Sub New()
            ' The Withdrawal factory is installed so that entities created by this collection are
            ' WithdrawalEntity instances.
            MyBase.New(New WithdrawalEntityFactory())
		End Sub
		
		''' <summary>
		''' CTor. Initializes a new instance of the <see cref="WithdrawalCollection"/> class.
		''' </summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of WithdrawalEntity))
            MyBase.New(New WithdrawalEntityFactory())
			' The factory is set up by the base constructor before AddRange runs, so the
			' collection is fully initialised when the items are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>
		''' CTor. Initializes a new instance of the <see cref="WithdrawalCollection"/> class.
		''' </summary>
		''' <param name="entityFactoryToUse">The factory instance to create new entity objects on.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The supplied factory is used for every entity this collection creates, including
			' those filled in by GetMultiManyToOne.
			MyBase.New(entityFactoryToUse)
		End Sub


		''' <summary>
		''' CTor. Initializes a new instance of the <see cref="WithdrawalCollection"/> class.
		''' </summary>
		''' <param name="info">Serialization info</param>
		''' <param name="context">Streaming Context</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization calls this constructor because the class is marked Serializable. The
			' base class restores the collection's state from info.
			MyBase.New(info, context)
		End Sub

        #End Region

		#Region "Custom Collection code"

		''' <summary>
		''' Retrieves in this WithdrawalCollection all WithdrawalEntity objects which references the passed in AccountChequeEntity, BankAccountEntity, CashAccountEntity, PayeeEntity, PaymentTypeEntity
		''' </summary>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for filtering.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for filtering.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for filtering.</param>
		''' <param name="payeeInstance">PayeeEntity to use for filtering.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for filtering.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Boolean
			' The collection's current MaxNumberOfItemsToReturn and SortClauses are used with no
			' extra filter. Page number and page size of 0 request no paging.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function 
		
		''' <summary>
		''' Retrieves in this WithdrawalCollection all WithdrawalEntity objects which references the passed in AccountChequeEntity, BankAccountEntity, CashAccountEntity, PayeeEntity, PaymentTypeEntity. Uses a predicate expression to limit the amount of Entities fetched.
		''' </summary>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for filtering.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for filtering.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for filtering.</param>
		''' <param name="payeeInstance">PayeeEntity to use for filtering.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for filtering.</param>
		''' <param name="Filter">Predicate to limit the amount of Entities fetched.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Limit and sort come from the collection's own properties, and paging is not
			' requested.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function 

		''' <summary>
		''' Retrieves in this WithdrawalCollection all WithdrawalEntity objects which references the passed in AccountChequeEntity, BankAccountEntity, CashAccountEntity, PayeeEntity, PaymentTypeEntity. Uses a predicate expression to limit the amount of Entities fetched.
		''' </summary>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for filtering.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for filtering.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for filtering.</param>
		''' <param name="payeeInstance">PayeeEntity to use for filtering.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to generate a sort order.</param>
		''' <param name="Filter">Predicate to limit the amount of Entities fetched.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page number and size of 0 request no paging, so every matching row up to the limit
			' is returned.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function 

		''' <summary>
		''' Retrieves in this WithdrawalCollection all WithdrawalEntity objects which references the passed in AccountChequeEntity, BankAccountEntity, CashAccountEntity, PayeeEntity, PaymentTypeEntity. Uses a predicate expression to limit the amount of Entities fetched.
		''' </summary>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for filtering.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for filtering.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for filtering.</param>
		''' <param name="payeeInstance">PayeeEntity to use for filtering.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for filtering.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to generate a sort order.</param>
		''' <param name="Filter">Predicate to limit the amount of Entities fetched.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Only when every one of the five related entities is Nothing does this fall back to
			' the plain GetMulti. In that case no related-entity predicate is built, and the
			' result depends only on Filter, sort, limit and paging.
			Dim useEntity As Boolean = False 
			useEntity = useEntity OrElse (accountChequeInstance IsNot Nothing)
			useEntity = useEntity OrElse (bankAccountInstance IsNot Nothing)
			useEntity = useEntity OrElse (cashAccountInstance IsNot Nothing)
			useEntity = useEntity OrElse (payeeInstance IsNot Nothing)
			useEntity = useEntity OrElse (paymentTypeInstance IsNot Nothing)
			If Not useEntity Then
				' Relations are passed as Nothing here, so the fallback query cannot join on
				' related tables. Any restriction must be carried by Filter alone.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			#Region "One or more Nothing, use Transaction or ActiveConnection"
			' With SuppressClearInGetMulti set, the fetched entities are added to whatever this
			' collection already holds. Without it, existing contents are dropped first.
			If (Me.SuppressClearInGetMulti) Then
			Else
				Me.Clear()
			End If
			Dim dao As WithdrawalDAO = DAOFactory.CreateWithdrawalDAO()
			' This collection is passed as the target, so the DAO fills it directly.
			' MyBase.Transaction lets the fetch take part in a transaction when one is assigned.
			' EntityFactoryToUse is the factory given at construction, so a custom factory also
			' decides the type of the fetched entities.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, pageNumber, pageSize)
			#End Region
		End Function 
		
		''' <summary>
		''' Deletes entities from the persistent storage which are targeted by a relation to the passed in AccountChequeEntity, BankAccountEntity, CashAccountEntity, PayeeEntity, PaymentTypeEntity
		''' </summary>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for deleting.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for deleting.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for deleting.</param>
		''' <param name="payeeInstance">PayeeEntity to use for deleting.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for deleting.</param>
		''' <returns>The amount of deleted elements</returns>
		Public Overloads Function DeleteMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao As WithdrawalDAO = DAOFactory.CreateWithdrawalDAO()
			' Rows are deleted in storage through the DAO only. This collection is not passed, so
			' entities already loaded here remain in memory. Passing MyBase.Transaction makes the
			' delete part of the collection's transaction when one is set.
			Return dao.DeleteMulti(MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance)
		End Function 
		

		''' <summary>
		''' Updates in the persistent storage all entities of type Withdrawal which have a relation to the passed in entity of Type AccountCheque, BankAccount, CashAccount, Payee, PaymentType, using the filter and values passed in 
		''' </summary>
		''' <param name="entityWithNewValues">Entity which holds the new values to set</param>
		''' <param name="accountChequeInstance">AccountChequeEntity to use for updating.</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use for updating.</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use for updating.</param>
		''' <param name="payeeInstance">PayeeEntity to use for updating.</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use for updating.</param>
		''' <returns>The amount of updated elements</returns>
		Public Overloads Function UpdateMultiManyToOne(ByVal entityWithNewValues As WithdrawalEntity, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao As WithdrawalDAO = DAOFactory.CreateWithdrawalDAO()
			' As with the delete, only storage is changed. Entities already held in this
			' collection keep their old values until fetched again. The new values come from
			' entityWithNewValues.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance)
		End Function 

		#End Region

		#Region "Custom Collection Methods - GetAsDataTable(...), etc."
		''' <summary>
		''' Gets all the Withdrawal rows as a DataTable, as specified by the filter and sort clauses. Always fetches all matching rows. 
		''' </summary>
		''' <param name="selectFilter">predicate expression to select rows</param>
		''' <param name="maxNumberOfItemsToReturn">maximum amount of rows to return</param>
		''' <param name="sortClauses">sort clauses to specify which order to apply to the resultset</param>
		''' <returns>filled DataTable with the resultset</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' No relations are passed and 0, 0 requests no paging. The whole filtered set, capped
			' by maxNumberOfItemsToReturn, lands in the DataTable.
			Return WithdrawalCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Gets all the Withdrawal rows as a DataTable, as specified by the filter and sort clauses. Always fetches all matching rows. 
		''' </summary>
		''' <param name="selectFilter">predicate expression to select rows</param>
		''' <param name="maxNumberOfItemsToReturn">maximum amount of rows to return</param>
		''' <param name="sortClauses">sort clauses to specify which order to apply to the resultset</param>
		''' <param name="relations">The set of relations to walk to construct the full query. Set to Nothing if no relations are required. Can also be used to define prefetch paths.</param>
		''' <returns>filled DataTable with the resultset</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Same as the overload above, but with relations that can join other tables into the
			' filter.
			Return WithdrawalCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' Gets all the Withdrawal rows as a DataTable, as specified by the filter and sort clauses. Always fetches all matching rows. 
		''' </summary>
		''' <param name="selectFilter">predicate expression to select rows</param>
		''' <param name="maxNumberOfItemsToReturn">maximum amount of rows to return</param>
		''' <param name="sortClauses">sort clauses to specify which order to apply to the resultset</param>
		''' <param name="relations">The set of relations to walk to construct the full query. Set to Nothing if no relations are required. Can also be used to define prefetch paths.</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <returns>filled DataTable with the resultset</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared and has no collection instance, so no transaction is passed.
			' The table is read outside any transaction a collection may hold.
			Dim dao As WithdrawalDAO = DAOFactory.CreateWithdrawalDAO()
			' The DAO takes its arguments in a different order from this method: limit, sort,
			' filter, relations, then paging. Keep that order when editing the call.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		#End Region

		#Region "Custom Collection GetScalar"

		''' <summary>
		''' Retrieves a scalar value using the field specified by fieldIndex in an aggregate function specified by aggregateToApply.
		''' </summary>
		''' <param name="fieldIndex">Field to execute function on</param>
		''' <param name="aggregateToApply">Aggregate function to execute on field fieldIndex</param>
		''' <returns>Value calculated by the aggregate function. Any System datatype can be returned.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As WithdrawalFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' No expression, filter, relations or grouping are applied, so the aggregate runs over
			' every Withdrawal row visible to the collection's transaction.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>
		''' Retrieves a scalar value using the specified fieldIndex in an aggregate function specified by aggregateToApply. Additionally, the expression specified by expressionToExecute is executed as well which should contain one or more aggregate functions as well. Counting is performed using the field specified by fieldIndex.
		''' </summary>
		''' <param name="fieldIndex">Field to execute function on</param>
		''' <param name="expressionToExecute">Expression to execute which should contain one or more aggregate functions as well.</param>
		''' <param name="aggregateToApply">Aggregate function to execute on field fieldIndex</param>
		''' <returns>Value calculated by the aggregate function. Any System datatype can be returned.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As WithdrawalFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' No filter is passed, so the expression and aggregate cover all Withdrawal rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves a scalar value using the specified fieldIndex in an aggregate function specified by aggregateToApply. Additionally, the expression specified by expressionToExecute is executed as well which should contain one or more aggregate functions as well. The application Filter is full honored. 
		''' </summary>
		''' <param name="fieldIndex">Field to execute function on</param>
		''' <param name="expressionToExecute">Expression to execute which should contain one or more aggregate functions as well.</param>
		''' <param name="aggregateToApply">Aggregate function to execute on field fieldIndex</param>
		''' <param name="Filter">Predicate to filter the resultset entities on</param>
		''' <returns>Value calculated by the aggregate function. Any System datatype can be returned.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As WithdrawalFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations and grouping are left out. The filter can therefore only reference
			' Withdrawal fields unless the relations overload is used.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>
		''' Retrieves a scalar value using the specified fieldIndex in an aggregate function specified by aggregateToApply. Additionally, the expression specified by expressionToExecute is executed as well which should contain one or more aggregate functions as well. The application Filter is full honored. The groupByClause is used to allow grouping, which is required if aggregates are returned next to the aggregate function, although that depends on the used RDBMS.
		''' </summary>
		''' <param name="fieldIndex">Field to execute function on</param>
		''' <param name="expressionToExecute">Expression to execute which should contain one or more aggregate functions as well.</param>
		''' <param name="aggregateToApply">Aggregate function to execute on field fieldIndex</param>
		''' <param name="Filter">Predicate to filter the resultset entities on</param>
		''' <param name="groupByClause">Group By Clause object used to create a GROUP BY clause in the query. Optional.</param>
		''' <returns>Value calculated by the aggregate function. Any System datatype can be returned.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As WithdrawalFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' No relations are passed, so grouping and the filter are limited to Withdrawal
			' fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>
		''' Retrieves a scalar value using the specified fieldIndex in an aggregate function specified by aggregateToApply. Additionally, the expression specified by expressionToExecute is executed as well which should contain one or more aggregate functions as well. The application Filter is full honored. All applicable relations defined in relations  are applied as join to calculate the single scalar value. The groupByClause is used to allow grouping, which is required if aggregates are returned next to the aggregate function, although that depends on the used RDBMS.
		''' </summary>
		''' <param name="fieldIndex">Field to execute function on</param>
		''' <param name="expressionToExecute">Expression to execute which should contain one or more aggregate functions as well.</param>
		''' <param name="aggregateToApply">Aggregate function to execute on field fieldIndex</param>
		''' <param name="Filter">Predicate to filter the resultset entities on</param>
		''' <param name="relations">Collection containing the specifications of the relations to walk to construct the total query.</param>
		''' <param name="groupByClause">Group By Clause object used to create a GROUP BY clause in the query. Optional.</param>
		''' <returns>Value calculated by the aggregate function. Any System datatype can be returned.</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As WithdrawalFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A single field is aggregated, so the query yields one value per group, or one value
			' overall when groupByClause is Nothing.
			Dim fieldsToAggregateOn As New EntityFields(1)
			fieldsToAggregateOn(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression replaces the field's own expression only when the field has
			' none or when one is actually supplied. Passing Nothing therefore keeps any
			' expression the field already carries.
			If fieldsToAggregateOn(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fieldsToAggregateOn(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. If the field already applies Sum and the
			' caller passes AggregateFunction.None, Sum stays. If the caller passes Count, Count
			' replaces it.
			If fieldsToAggregateOn(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fieldsToAggregateOn(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As WithdrawalDAO = DAOFactory.CreateWithdrawalDAO()
			' The result comes back untyped as Object. Callers must cast it to the type the
			' aggregate produces for this field.
			Return dao.GetScalar(fieldsToAggregateOn, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		#End Region

		#Region "Overridden methods"

		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code that needs a DAO calls this, so it always works against the
			' Withdrawal DAO rather than a generic one.
			Return DAOFactory.CreateWithdrawalDAO()
		End Function

		''' <summary>
		''' Creates a new transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Transactions created through the collection are of the HelperClasses.Transaction
			' type with the requested isolation level and name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		#End Region

	End Class
End Namespace
