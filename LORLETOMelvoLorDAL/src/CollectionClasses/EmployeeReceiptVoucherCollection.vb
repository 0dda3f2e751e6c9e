Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of EmployeeReceiptVoucherEntity objects.</summary>
	<Serializable()> _
	Public Class EmployeeReceiptVoucherCollection
		Inherits EntityCollectionBase(Of EmployeeReceiptVoucherEntity)
	
		#Region "Class Member Declarations"
		#End Region

		''' <summary>CTor. Constructs a collection capable of storing EmployeeReceiptVoucherEntity objects.</summary>
		Public Sub New()
			' The factory creates the EmployeeReceiptVoucherEntity objects whenever this
			' collection is filled from a fetch.
			MyBase.New(New EmployeeReceiptVoucherEntityFactory())
		End Sub

		''' <summary>CTor. Constructs a collection capable of storing EmployeeReceiptVoucherEntity objects.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of EmployeeReceiptVoucherEntity))
			MyBase.New(New EmployeeReceiptVoucherEntityFactory())
			' The initial contents are added after the base constructor has set the factory, so
			' the collection is fully set up before any entity is added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Constructs a collection capable of storing EmployeeReceiptVoucherEntity objects.</summary>
		''' <param name="entityFactoryToUse">The factory to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Entities fetched into this collection are created by the factory passed here instead
			' of the default voucher factory.
			MyBase.New(entityFactoryToUse)
		End Sub

#If CF = 0 Then
		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This constructor is compiled only when the CF constant is 0. Builds with any other
			' CF value cannot deserialize the collection through it.
			MyBase.New(info, context)
		End Sub
#End If

		''' <summary>Retrieves in this EmployeeReceiptVoucherCollection all EmployeeReceiptVoucherEntity objects which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="bankInstance">PK value for Bank which data should be fetched into this collection.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Boolean
			' The limit and sort come from this collection's MaxNumberOfItemsToReturn and
			' SortClauses properties. There is no extra filter, and 0 is passed for both page
			' number and page size.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeReceiptVoucherCollection all EmployeeReceiptVoucherEntity objects which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="bankInstance">PK value for Bank which data should be fetched into this collection.</param>
		''' <param name="filter">Extra filter to limit the number of results returned.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal [Filter] As IPredicateExpression) As Boolean
			' Same defaults as the overload without a filter, with the caller's filter added.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, [Filter], 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeReceiptVoucherCollection all EmployeeReceiptVoucherEntity objects which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="bankInstance">PK value for Bank which data should be fetched into this collection.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ORDER BY clauses.</param>
		''' <param name="filter">Extra filter to limit the number of results returned.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal [Filter] As IPredicateExpression) As Boolean
			' Paging is set to 0 and 0, the same values the non-paged overloads use.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, [Filter], 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeReceiptVoucherCollection all EmployeeReceiptVoucherEntity objects which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="bankInstance">PK value for Bank which data should be fetched into this collection.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ORDER BY clauses.</param>
		''' <param name="filter">Extra filter to limit the number of results returned.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal [Filter] As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Only the related instances decide between the two fetch paths. Filter, sort, limit
			' and paging values never affect the branch; they are passed to both paths unchanged.
			Dim anyParameterNonDefault As Boolean = False

			anyParameterNonDefault = anyParameterNonDefault Or (bankInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (bankAccountInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (cashAccountInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (currencyInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (employeeInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (employeePurposeInstance IsNot Nothing)
			anyParameterNonDefault = anyParameterNonDefault Or (paymentTypeInstance IsNot Nothing)

			' With all seven instances Nothing, there is no M:1 restriction to apply. The fetch
			' becomes a plain GetMulti over every voucher matching the filter, with no relations
			' joined.
			If Not anyParameterNonDefault Then
				' This path returns before the Clear below, so clearing the current contents is
				' left to GetMulti.
				Return Me.GetMulti([Filter], maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' When SuppressClearInGetMulti is set, the fetched vouchers are added after the
			' entities already in the collection, so repeated calls accumulate rows.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As EmployeeReceiptVoucherDAO = DAOFactory.CreateEmployeeReceiptVoucherDAO()
			' The collection itself is passed as the target, so fetched entities land in this
			' instance and are built through its own EntityFactoryToUse. The fetch runs inside
			' Me.Transaction, the same as the other instance calls.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, [Filter], bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes in the database all entities of type EmployeeReceiptVoucher which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="bankInstance">PK value for Bank which related entities of type 'EmployeeReceiptVoucher' should be deleted</param>
		''' <returns>The number of EmployeeReceiptVoucher objects deleted</returns>
		Public Function DeleteMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			' The delete goes straight to the database. The collection is never handed to the DAO,
			' so entities already loaded here stay in it even when their rows are deleted.
			Dim dao As EmployeeReceiptVoucherDAO = DAOFactory.CreateEmployeeReceiptVoucherDAO()
			' The return value is the number of rows the DAO reports as deleted, not a count taken
			' from this collection.
			Return dao.DeleteMulti(Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance) 
		End Function
		''' <summary>Updates in the database all entities of type EmployeeReceiptVoucher which are related via a relation of type 'M:1' with the passed in BankEntity.</summary>
		''' <param name="entityWithNewValues">Entity with all the new values already set.</param>
		''' <param name="bankInstance">PK value for Bank which related entities of type 'EmployeeReceiptVoucher' should be updated</param>
		''' <returns>The number of EmployeeReceiptVoucher objects updated</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeeReceiptVoucherEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeePurposeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			' The update goes straight to the database. Entities already loaded in this collection
			' are not refreshed, so they keep their old values until fetched again.
			Dim dao As EmployeeReceiptVoucherDAO = DAOFactory.CreateEmployeeReceiptVoucherDAO()
			' Only the values set on entityWithNewValues are meant to be written. The seven
			' instances select which rows are affected, and the return value is the DAO's
			' affected-row count.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance) 
		End Function


		''' <summary>Retrieves the data for the entity collection as a datatable, based on the filter and sort specified. Limits the resultset to the value of maxNumberOfItemsToReturn.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting.</param>
		''' <returns>DataTable with the resultset</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' No relations are walked and the page arguments are 0 and 0, so only the filter, sort
			' and limit shape the result.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves the data for the entity collection as a datatable, based on the filter and sort specified. Limits the resultset to the value of maxNumberOfItemsToReturn, and takes the relations into account specified.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting.</param>
		''' <param name="relations">The relations to walk.</param>
		''' <returns>DataTable with the resultset</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Relations are passed through, and the page arguments stay 0 and 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves the data for the entity collection as a datatable, based on the filter and sort specified. Limits the resultset to the value of maxNumberOfItemsToReturn, and takes the relations into account specified.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting.</param>
		''' <param name="relations">The relations to walk.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable with the resultset</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so it has no collection state. It passes no transaction,
			' which means it cannot take part in a transaction started on a collection instance.
			Dim dao As EmployeeReceiptVoucherDAO = DAOFactory.CreateEmployeeReceiptVoucherDAO()
			' The DAO takes its arguments in a different order from this method, with the limit
			' and sort before the filter. Keep the order in mind when changing either signature.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		#Region "GetScalar methods"

		''' <summary>Retrieves a scalar result value by applying the aggregate function specified on the field specified.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		''' <returns>scalar value as object</returns>
		Public Function GetScalar(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Nothing is passed for the expression, filter, relations and group-by, so the
			' aggregate covers every row of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value by applying the aggregate function specified on the field specified.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression (e.g. Field rowcount + 1) to execute. Can be nothing</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		''' <returns>scalar value as object</returns>
		Public Function GetScalar(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' No filter, relations or group-by are applied here.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value by applying the aggregate function specified on the field specified.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression (e.g. Field rowcount + 1) to execute. Can be nothing</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		''' <param name="filter">Extra filter to limit the rows taken into account by the aggregate function</param>
		''' <returns>scalar value as object</returns>
		Public Function GetScalar(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			' The filter is applied without relations, so it can only reference fields reachable
			' without a join.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar result value by applying the aggregate function specified on the field specified.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression (e.g. Field rowcount + 1) to execute. Can be nothing</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		''' <param name="filter">Extra filter to limit the rows taken into account by the aggregate function</param>
		''' <param name="groupByClause">Designates the aggregate function resultset group. Optional. Ignored if null</param>
		''' <returns>scalar value as object</returns>
		Public Function GetScalar(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are Nothing here. A group-by that needs fields from another entity must go
			' through the overload that takes relations.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function


		''' <summary>Retrieves a scalar result value by applying the aggregate function specified on the field specified.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression (e.g. Field rowcount + 1) to execute. Can be nothing</param>
		''' <param name="aggregateToApply">Aggregate function to apply to the field</param>
		''' <param name="filter">Extra filter to limit the rows taken into account by the aggregate function</param>
		''' <param name="relations">Relations to join</param>
		''' <param name="groupByClause">Designates the aggregate function resultset group. Optional. Ignored if null</param>
		''' <returns>scalar value as object</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The scalar query selects exactly one field, the one named by fieldIndex, so the
			' result is a single value rather than a row.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept when the caller passes Nothing. A non-Nothing
			' expressionToExecute always replaces it. If the field has none, it is assigned again,
			' possibly to Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule. AggregateFunction.None from the caller keeps
			' whatever aggregate the field already carries, and any other value overrides it.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As EmployeeReceiptVoucherDAO = DAOFactory.CreateEmployeeReceiptVoucherDAO()
			' The filter, relations and group-by are handed on as given, and Nothing is passed
			' through unchanged. The query runs in this collection's transaction.
			Return dao.GetScalar(fields, Me.Transaction, filter, relations, groupByClause)
		End Function

		#End Region
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Instance of the DAO to use</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Code in the base class calls this to get a voucher DAO, so base-class operations run
			' against the voucher table.
			Return DAOFactory.CreateEmployeeReceiptVoucherDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As [String]) As ITransaction
			' Base-class code calls this whenever it needs to start a transaction for this
			' collection, using the isolation level and name it is given.
			Return New Transaction(levelOfIsolation, name)
		End Function


	End Class
End Namespace
