Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of BankDepositCashEntity</summary>
	<Serializable()> _
	Public Class BankDepositCashCollection
		Inherits EntityCollectionBase(Of BankDepositCashEntity)
	
		#Region "Constructors"
		''' <summary>CTor. Creates a new, empty entity collection</summary>
		Public Sub New()
			MyBase.New(New BankDepositCashEntityFactory)
		End Sub

		''' <summary>CTor. Creates a new EntityCollection with the entities from the passed in list</summary>
		Public Sub New(ByVal initialContents As IList(Of BankDepositCashEntity))
			MyBase.New(New BankDepositCashEntityFactory)
			' The base constructor sets the factory before the passed entities are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new, empty entity collection using the specified factory</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The supplied factory is handed to the base class in place of
			' BankDepositCashEntityFactory.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor. Only for deserialization purposes</summary>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		#Region "Custom Collection Code"
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <remarks>If no related entity is passed in, all entities will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Boolean
			' Takes the limit and sort from the collection's own MaxNumberOfItemsToReturn and
			' SortClauses. The filter is Nothing, and Nothing for the two Int32 page arguments
			' becomes 0.
			Return GetMultiManyToOne(bankAccountInstance, cashAccountInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankAccountInstance, cashAccountInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, filter, Nothing, Nothing)
		End Function
		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankAccountInstance, cashAccountInstance, currencyInstance, maxNumberOfItemsToReturn, sortClauses, filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves in this collection all entities which are related to the passed in related entities in a m:1 relation. This method also supports paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">The page to retrieve, when using paging.</param>
		''' <param name="pageSize">The page size of the page to retrieve when using paging.</param>
		''' <remarks>If no related entity is passed in, all entities matching the filter will be returned.</remarks>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			Dim useBankDepositCashDAO As BankDepositCashDAO = Nothing
			Dim anyValue as Boolean = False
			' anyValue becomes True as soon as one of the three related instances is not Nothing.
			' Only nullness is checked, so a single supplied instance takes the DAO route with the
			' other two still Nothing.
			anyValue = anyValue OrElse bankAccountInstance IsNot Nothing

			anyValue = anyValue OrElse cashAccountInstance IsNot Nothing

			anyValue = anyValue OrElse currencyInstance IsNot Nothing


			' With all three related instances Nothing, no relation filter is built and the call
			' falls back to the plain filtered fetch. Only the extra filter, limit, sort and
			' paging then narrow the result, and no prefetch path is passed.
			if Not anyValue Then
				Return Me.GetMulti(filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			end if

			' As a first step, perform cleanup. The child elements of this collection will be removed from the entity
			' Graph
			If Not Me.SuppressClearInGetMulti Then
				' Clearing happens before the DAO is created, so a failed fetch leaves the
				' collection empty. With SuppressClearInGetMulti set, fetched entities are added
				' after whatever the collection already holds.
				Me.Clear()
			End If

			' The fetch is delegated to the DAO, which determines the query to execute.
			useBankDepositCashDAO = DAOFactory.CreateBankDepositCashDAO()

			' call the DQE. The DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositCashDAO.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, filter, bankAccountInstance, cashAccountInstance, currencyInstance, pageNumber, pageSize)
		End Function
		''' <summary>Deletes the entities of the referenced entity type in a m:1 relationship (so m elements) from the database using the referenced entity type's DAO. </summary>
		Public Function DeleteMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Int32

			' The DAO determines which elements have to be deleted.
			Dim useBankDepositCashDAO As BankDepositCashDAO = DAOFactory.CreateBankDepositCashDAO

			' the DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositCashDAO.DeleteMulti(Transaction, bankAccountInstance, cashAccountInstance, currencyInstance)
		End Function
		''' <summary>Updates in the database all entities of type BankDepositCashEntity which are related to the passed in related entities, using the values of the passed in entity.</summary>
		''' <param name="entityWithNewValues">BankDepositCashEntity to use as the new values.</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As BankDepositCashEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity) As Int32

			' The DAO determines which elements have to be updated.
			Dim useBankDepositCashDAO As BankDepositCashDAO = DAOFactory.CreateBankDepositCashDAO

			' the DQE will apply the predicate expression filter in the where clause of the query. 
			Return useBankDepositCashDAO.UpdateMulti(entityWithNewValues, Transaction, bankAccountInstance, cashAccountInstance, currencyInstance)
		End Function
		#End Region

		#Region "Custom DataTable Methods"
		''' <summary>
		''' Advanced hides this overload from the default IntelliSense list, but it stays callable.
		''' Relations are Nothing, and page number and size are both passed as 0.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, byVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, byVal relations As IRelationCollection, byVal pageNumber As Integer, pageSize As Integer) As DataTable

			Dim bankDepositCashDAO As BankDepositCashDAO = DAOFactory.CreateBankDepositCashDAO
			' This is a shared call, so no Transaction is passed and the query runs outside any
			' transaction a collection instance holds. Rows come back as a DataTable, not as
			' entities.
			Return bankDepositCashDAO.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		#End Region

		#Region "Custom Property Hiding"
		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositCashFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Shadows hides the base GetScalar overloads behind ones typed to
			' BankDepositCashFieldIndex. Expression, filter, relations and group-by all go in as
			' Nothing.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositCashFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositCashFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <param name="groupByClause">The group by clause to use in the query.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Shadows Function GetScalar(ByVal fieldIndex As BankDepositCashFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Parameter order is filter, relations, group-by, so this Nothing fills the relations
			' slot and the group-by clause goes last.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function

		''' <summary> Calculates the aggregate value specified by aggregateToApply using the field specified by fieldIndex on the entities which match the filter supplied. </summary>
		''' <param name="fieldIndex">The field to apply the aggregate function to</param>
		''' <param name="expressionToExecute">The expression to execute</param>
		''' <param name="aggregateToApply">The type of aggregate value to calculate</param>
		''' <param name="filter">The filter to apply.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="groupByClause">The group by clause to use in the query.</param>
		''' <returns>Returns the calculated aggregate value.</returns>
		Public Overridable Shadows Function GetScalar(ByVal fieldIndex As BankDepositCashFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			'Get a scalar value 
			Dim fields As New EntityFields(1)
			' The field comes from the factory and may already carry an expression or aggregate,
			' which the two checks below respect.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression always replaces the one the factory put on the field. Passing
			' Nothing keeps the field's own expression, and only a field created without one ends
			' up with Nothing. With a factory expression E, a call passing Nothing runs E and a
			' call passing X runs X.
			If fields(0).ExpressionToApply is Nothing OrElse expressionToExecute IsNot Nothing Then

				fields(0).ExpressionToApply = expressionToExecute
			End If

			' Same precedence for the aggregate. A field created with Sum keeps Sum when the
			' caller passes None, and switches to Count when the caller passes Count. A field
			' created with None takes whatever the caller passes, None included.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then

				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim bankDepositCashDAO As BankDepositCashDAO = DAOFactory.CreateBankDepositCashDAO()
			' Passing Transaction makes the aggregate query part of this collection's transaction
			' when one is active.
			Return bankDepositCashDAO.GetScalar(fields, Transaction, filter, relations, groupByClause)
		End Function
	 
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO</returns>
		Protected Overrides Function CreateDAOInstance() as IDao
			' Base-class code that needs a DAO calls this, so the DAO returned here decides what
			' entity those fetches work on.
			Return DAOFactory.CreateBankDepositCashDAO()
		End Function
	 
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A fully initialized transaction</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation as System.Data.IsolationLevel, ByVal name as string) as ITransaction
			' Isolation level and name pass straight to the new Transaction.
			return New Transaction(levelOfIsolation, name)
		End Function
		#End Region


	End Class
End Namespace
