Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of EmployeeSalaryDetailEntity objects in the database.</summary>
	<Serializable()> _
	Public Class EmployeeSalaryDetailCollection 
		Inherits EntityCollectionBase(Of EmployeeSalaryDetailEntity)

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryDetailCollection" /> class.</summary>
		Public Sub New()
			' Each collection gets its own factory instance, so entities created while fetching
			' are EmployeeSalaryDetailEntity objects.
			MyBase.New(New EmployeeSalaryDetailEntityFactory())
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryDetailCollection" /> class.</summary>
		Public Sub New(ByVal initialContents As IList(Of EmployeeSalaryDetailEntity))
			MyBase.New(New EmployeeSalaryDetailEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryDetailCollection" /> class.</summary>
		''' <param name="entityFactoryToUse">The factory instance to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Lets a caller substitute the factory; the fetch path passes
			' MyBase.EntityFactoryToUse to the DAO, so this choice decides what type of entity
			' gets built.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryDetailCollection" /> class for deserialization purposes.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Required by the Serializable attribute: the runtime calls this constructor when
			' rebuilding the collection from a stream.
			MyBase.New(info, context)
		End Sub	


		''' <summary>Retrieves in this EmployeeSalaryDetailCollection all EntityCollections which have a many:1 relation with the passed in Entity.</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's current item limit and sort clauses, no filter, and 0, 0 for
			' page number and size, which asks for no paging.
			Return Me.GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeSalaryDetailCollection all EntityCollections which have a many:1 relation with the passed in Entity. Uses a filter, and will perform a sync</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same defaults as the overload above, with the caller's filter added.
			Return Me.GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeSalaryDetailCollection all EntityCollections which have a many:1 relation with the passed in Entity. Uses a filter, and will perform a sync</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page number and size stay 0, so the whole filtered set is read, up to
			' maxNumberOfItemsToReturn.
			Return Me.GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this EmployeeSalaryDetailCollection all EntityCollections which have a many:1 relation with the passed in Entity. Uses a filter, and will perform a sync</summary>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' check whether to execute at all
			Dim toExecute = False

			' The related-instance query runs only if at least one instance is given. OrElse keeps
			' the flag True once any check has set it.
			toExecute = toExecute OrElse accountChequeInstance IsNot Nothing
			toExecute = toExecute OrElse bankAccountInstance IsNot Nothing
			toExecute = toExecute OrElse cashAccountInstance IsNot Nothing
			toExecute = toExecute OrElse currencyInstance IsNot Nothing
			toExecute = toExecute OrElse employeeInstance IsNot Nothing
			toExecute = toExecute OrElse employeeSalaryInstance IsNot Nothing
			toExecute = toExecute OrElse paymentTypeInstance IsNot Nothing

			If Not toExecute Then
				' With every related instance Nothing, this becomes a plain filtered fetch with no
				' relations, and the clear below is not reached on this path.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The DAO adds into Me, so without this clear the results of an earlier fetch would
			' stay mixed in. With SuppressClearInGetMulti set, existing items stay and the new
			' ones are added to them.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao = DAOFactory.CreateEmployeeSalaryDetailDAO()
			' Runs inside MyBase.Transaction when the collection takes part in one. Each related
			' instance is handed to the DAO together with Filter.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Deletes all related data from within this collection in the persistent storage which has a many:1 relation with the passed in Entity.</summary>
		Public Function DeleteMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			' Works on the database only and does not remove the entities held in this collection.
			' Unlike GetMultiManyToOne, there is no check for all instances being Nothing; the
			' arguments go straight to the DAO.
			Dim dao = DAOFactory.CreateEmployeeSalaryDetailDAO()
			Return dao.DeleteMulti(MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance)
		End Function

		''' <summary>Updates this EmployeeSalaryDetailCollection with the entities in the database. Any entity in this collection currently will be discarded.
		''' The entity will be updated with the values provided in entityWithNewValues. This means that the entity in the database will have these new values.
		'''</summary>
		''' <param name="entityWithNewValues">The entity holding the new values to update the targeted entities with. Only fields changed will be updated.</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeeSalaryDetailEntity, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao = DAOFactory.CreateEmployeeSalaryDetailDAO()
			' The DAO takes IEntity, hence the cast. This method itself leaves the collection's
			' current items as they are.
			Return dao.UpdateMulti(CType(entityWithNewValues, IEntity), MyBase.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance)
		End Function


		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection instance or transaction is involved. Relations are Nothing
			' and 0, 0 asks for no paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <param name="relations">The set of relations to walk to gather the data.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets the multi as data table.</summary>
		''' <param name="selectFilter">The select filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The sort clauses.</param>
		''' <param name="relations">The set of relations to walk to gather the data.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Datatable filled with the correct data</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao = DAOFactory.CreateEmployeeSalaryDetailDAO
			' The DAO takes the limit and sort before the filter, which differs from this method's
			' parameter order, so keep the mapping in step when editing either signature.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
	

		#Region "Custom EmployeeSalaryDetailCollection code"

		#End Region


		#Region "Included code"

        #End Region 'Included code


		#Region "GetScalar code"

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Nothing for the expression, filter, relations and group-by means the field's own
			' settings apply and no filter is used.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <param name="groupByClause">GroupBy clause.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations sit before groupByClause in the full overload, hence Nothing in the fifth
			' position.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value</summary>
		''' <param name="fieldIndex">Index of field to retrieve the scalar value for.</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <param name="groupByClause">GroupBy clause.</param>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A set with a single field, so the scalar query reads exactly one column.
			Dim fields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression wins when one is given. Passing Nothing leaves any
			' expression already on the field in place.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. Passing None keeps an aggregate already set
			' on the field, while passing, for example, Sum replaces it.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao = DAOFactory.CreateEmployeeSalaryDetailDAO()
			' Runs inside the collection's transaction when one is active.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
		
		#End Region
	
		#Region "Custom Methods"

		#End Region

		#Region "DAO event forwarders"
		
		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO, so returning another DAO type
			' would send its queries to a different entity.
			Return DAOFactory.CreateEmployeeSalaryDetailDAO()
		End Function

		''' <summary>
		''' Creates a new Transaction object
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Builds a new Transaction object on every call, using the given isolation level and
			' name.
			Return New Transaction(levelOfIsolation, name)
		End Function

        #End Region

	End Class
End Namespace
