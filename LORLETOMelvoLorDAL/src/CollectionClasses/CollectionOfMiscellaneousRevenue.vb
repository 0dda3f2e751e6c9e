Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving <see cref="MiscellaneousRevenueEntity" /> objects. </summary>
	<Serializable()> _
	Public Class MiscellaneousRevenueCollection
		Inherits EntityCollectionBase(Of MiscellaneousRevenueEntity)
		''' <summary>
		''' The collection creates new members through MiscellaneousRevenueEntityFactory, so any
		''' entity it creates is a MiscellaneousRevenueEntity.
		''' </summary>
		Public Sub New()
			MyBase.New(New MiscellaneousRevenueEntityFactory())
		End Sub
		''' <summary> CTor</summary>
		''' <param name="initialContents">Collection with initial contents, which will be copied into this collection</param>
		Public Sub New(ByVal initialContents As IList(Of MiscellaneousRevenueEntity))
			' The base constructor sets the factory before AddRange runs, so the copied entities
			' join a collection that is already set up.
			MyBase.New(New MiscellaneousRevenueEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="entityFactoryToUse">Is the factory for creating new entity objects, which are to be stored in this collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Every entity this collection creates from now on comes from the factory passed here,
			' not from MiscellaneousRevenueEntityFactory.
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' The runtime calls this constructor when it deserializes the Serializable class. This
		''' class declares no fields of its own, so the base restores all state.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		''' <summary> Gets the multi purpose loader for this collection of entities for a manytoone relation.Only usable when the current collection is empty. Test before call with IsEmpty()
		''' No relations are set to be prefetched. 
		''' </summary>
		''' <param name="bankInstance">The instance of the bank to which the related items are related to.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount to which the related items are related to.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount to which the related items are related to.</param>
		''' <param name="currencyInstance">The instance of the currency to which the related items are related to.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType to which the related items are related to.</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToOne( _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, no filter, and 0
			' for page number and page size. Changing those properties on the collection changes
			' what this shortcut fetches.
			Return Me.GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Gets the multi purpose loader for this collection of entities for a manytoone relation.Only usable when the current collection is empty. Test before call with IsEmpty()
		''' No relations are set to be prefetched. 
		''' </summary>
		''' <param name="bankInstance">The instance of the bank to which the related items are related to.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount to which the related items are related to.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount to which the related items are related to.</param>
		''' <param name="currencyInstance">The instance of the currency to which the related items are related to.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType to which the related items are related to.</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToOne( _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity, _
					ByVal Filter As IPredicateExpression) As Boolean
			' Same as the five-parent shortcut, except that the caller's filter is passed through
			' instead of Nothing.
			Return Me.GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function


		''' <summary> Gets the multi purpose loader for this collection of entities for a manytoone relation.Only usable when the current collection is empty. Test before call with IsEmpty()
		''' No relations are set to be prefetched. 
		''' </summary>
		''' <param name="bankInstance">The instance of the bank to which the related items are related to.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount to which the related items are related to.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount to which the related items are related to.</param>
		''' <param name="currencyInstance">The instance of the currency to which the related items are related to.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType to which the related items are related to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToOne( _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal Filter As IPredicateExpression) As Boolean
			' Differs from the full overload only in fixing page number and page size at 0.
			Return Me.GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary> Gets the multi purpose loader for this collection of entities for a manytoone relation.Only usable when the current collection is empty. Test before call with IsEmpty()
		''' No relations are set to be prefetched. 
		''' </summary>
		''' <param name="bankInstance">The instance of the bank to which the related items are related to.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount to which the related items are related to.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount to which the related items are related to.</param>
		''' <param name="currencyInstance">The instance of the currency to which the related items are related to.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType to which the related items are related to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize">Page size of the page to load</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Overridable Function GetMultiManyToOne( _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal Filter As IPredicateExpression, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean
			' Here toReturn means "at least one of the five parents was given", not the result of
			' the method. A single non-Nothing parent is enough to take the relation path.
			Dim toReturn As Boolean = False
			toReturn = toReturn Or (Not bankInstance Is Nothing)
			toReturn = toReturn Or (Not bankAccountInstance Is Nothing)
			toReturn = toReturn Or (Not cashAccountInstance Is Nothing)
			toReturn = toReturn Or (Not currencyInstance Is Nothing)
			toReturn = toReturn Or (Not paymentTypeInstance Is Nothing)
			' With all five parents Nothing there is no relation to filter on. The load falls back
			' to the base GetMulti with only the filter, limit, sort and paging, and no prefetch
			' path. Whether the collection is cleared then depends on the base method, not on the
			' check below.
			If Not toReturn Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' If SuppressClearInGetMulti is True, the current contents stay and the fetched
			' entities are added to them.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' All five parents go to the DAO in a fixed order: bank, bank account, cash account,
			' currency, payment type. Swapping two IEntity arguments still compiles, so the order
			' must be kept by hand. The collection is the target, and Me.Transaction puts the read
			' inside its transaction when one is set.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes entities made up by referenced by the fk(s): BankID BankAccountID CashAccountID CurrencyID PaymentTypeID. 
		''' Will also delete any entity in the database which isn't referenced by an entity in memory anymore and which should have been
		''' deleted according to the relation's delete rule (cascade).</summary>
		''' <param name="bankInstance">The instance of the bank which is related to the items to delete.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount which is related to the items to delete.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount which is related to the items to delete.</param>
		''' <param name="currencyInstance">The instance of the currency which is related to the items to delete.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType which is related to the items to delete.</param>
		''' <returns>Amount of entities deleted</returns>
		Public Function DeleteMultiManyToOne( _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity) As Integer
			' This runs against the database only. The collection is not passed to the DAO, so
			' entities already loaded in it stay in memory even when their rows are deleted. As
			' with loading, the five parents must keep the same order.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.DeleteMulti(Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance)
		End Function


		''' <summary>Updates entities made up by referenced by the fk(s): BankID BankAccountID CashAccountID CurrencyID PaymentTypeID.</summary>
		''' <param name="entityWithNewValues">Entity which contains the new values to store in entity which match the filter</param>
		''' <param name="bankInstance">The instance of the bank which is related to the items to update.</param>
		''' <param name="bankAccountInstance">The instance of the bankAccount which is related to the items to update.</param>
		''' <param name="cashAccountInstance">The instance of the cashAccount which is related to the items to update.</param>
		''' <param name="currencyInstance">The instance of the currency which is related to the items to update.</param>
		''' <param name="paymentTypeInstance">The instance of the paymentType which is related to the items to update.</param>
		''' <returns>Amount of entities updated</returns>
		''' <exception cref="ArgumentNullException">When entityWithNewValues equals to null</exception>
		Public Function UpdateMultiManyToOne( _
					ByVal entityWithNewValues As MiscellaneousRevenueEntity, _
					ByVal bankInstance As IEntity, _
					ByVal bankAccountInstance As IEntity, _
					ByVal cashAccountInstance As IEntity, _
					ByVal currencyInstance As IEntity, _
					ByVal paymentTypeInstance As IEntity) As Integer
			' Nothing in this method checks entityWithNewValues. The collection is not passed on,
			' so loaded entities keep their old values until they are fetched again.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance)
		End Function
		
		
		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:n' with the passed in entity. The entities are related to the passed in Entity via the a set of intermediate relations, which represent the relation (a collection of MiscellaneousRevenueDetail). </summary>
		''' <param name="miscellaneousIncomeInstance">The instance of the miscellaneousIncome to which the related items are related to.</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail( _
					ByVal miscellaneousIncomeInstance As IEntity) As Boolean
			' The many-to-many shortcut uses the collection's MaxNumberOfItemsToReturn and
			' SortClauses, with no paging and no prefetch path.
			Return Me.GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(miscellaneousIncomeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:n' with the passed in entity. The entities are related to the passed in Entity via the a set of intermediate relations, which represent the relation (a collection of MiscellaneousRevenueDetail). </summary>
		''' <param name="miscellaneousIncomeInstance">The instance of the miscellaneousIncome to which the related items are related to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail( _
					ByVal miscellaneousIncomeInstance As IEntity, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression) As Boolean
			' Differs from the paged overload only in fixing page number and page size at 0.
			Return Me.GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(miscellaneousIncomeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:n' with the passed in entity. The entities are related to the passed in Entity via the a set of intermediate relations, which represent the relation (a collection of MiscellaneousRevenueDetail). </summary>
		''' <param name="miscellaneousIncomeInstance">The instance of the miscellaneousIncome to which the related items are related to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize">Page size of the page to load</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail( _
					ByVal miscellaneousIncomeInstance As IEntity, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean
			' Unlike the many-to-one loader, this path has no fallback when
			' miscellaneousIncomeInstance is Nothing; the DAO is called either way. Unless
			' SuppressClearInGetMulti is True, the collection is emptied first.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The join through MiscellaneousRevenueDetail is built by the DAO. This path supports
			' paging but takes no prefetch path.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.GetMultiUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousIncomeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:n' with the passed in entity. The entities are related to the passed in Entity via the a set of intermediate relations, which represent the relation (a collection of MiscellaneousRevenueDetail). </summary>
		''' <remarks>This version of the method supports the use of a prefetch path, which is to be used when related elements have to be fetched as well.</remarks>
		''' <param name="miscellaneousIncomeInstance">The instance of the miscellaneousIncome to which the related items are related to.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Function GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail( _
					ByVal miscellaneousIncomeInstance As IEntity, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This uses the collection's MaxNumberOfItemsToReturn and SortClauses. With a prefetch
			' path there is no paging overload, so the whole result is loaded.
			Return Me.GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(miscellaneousIncomeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:n' with the passed in entity. The entities are related to the passed in Entity via the a set of intermediate relations, which represent the relation (a collection of MiscellaneousRevenueDetail). </summary>
		''' <remarks>This version of the method supports the use of a prefetch path, which is to be used when related elements have to be fetched as well.</remarks>
		''' <param name="miscellaneousIncomeInstance">The instance of the miscellaneousIncome to which the related items are related to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>true if one or more elements were added to it, false on error</returns>
		Public Overridable Function GetMultiManyToManyUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail( _
					ByVal miscellaneousIncomeInstance As IEntity, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clearing rule is the same as in the paged variant: emptied first unless
			' SuppressClearInGetMulti is True, and no check on miscellaneousIncomeInstance.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' This is the only loader in this collection that passes a prefetch path to the DAO.
			' It takes no page number or page size.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.GetMultiUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, miscellaneousIncomeInstance, prefetchPathToUse)
		End Function

		
		''' <summary>Retrieves all entities of type 'MiscellaneousRevenueEntity' which match the filter passed in, in DataTable format.</summary>
		''' <param name="selectFilter">Predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <returns>All requested objects in DataTable format, including requested extra fields.</returns>
		Public Shared Function GetMultiAsDataTable( _
					ByVal selectFilter As IPredicate, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression) As DataTable
			' Passes Nothing for relations, so no joins are built. A filter on fields of related
			' entities needs the overload that takes relations.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:1' with the passed in entity. The entities are related to the passed in Entity via the relation the fk(s) BankID BankAccountID CashAccountID CurrencyID PaymentTypeID belong to, which represent the relation. </summary>
		''' <param name="selectFilter">Predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <returns>All requested objects in DataTable format, including requested extra fields.</returns>
		Public Shared Function GetMultiAsDataTable( _
					ByVal selectFilter As IPredicate, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal relations As IRelationCollection) As DataTable
			' The page number and page size of 0 are the same values every non-paged overload in
			' this class passes.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this collection all entities of type 'MiscellaneousRevenueEntity' which are related via a relation of type 'm:1' with the passed in entity. The entities are related to the passed in Entity via the relation the fk(s) BankID BankAccountID CashAccountID CurrencyID PaymentTypeID belong to, which represent the relation. </summary>
		''' <param name="selectFilter">Predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the retrieval query.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize">Page size of the page to load</param>
		''' <returns>All requested objects in DataTable format, including requested extra fields.</returns>
		Public Shared Function GetMultiAsDataTable( _
					ByVal selectFilter As IPredicate, _
					ByVal maxNumberOfItemsToReturn As Int64, _
					ByVal sortClauses As ISortExpression, _
					ByVal relations As IRelationCollection, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As DataTable
			' This method is Shared, so it runs without a collection instance and outside any
			' collection transaction. The DAO takes the limit and sort before the filter, which is
			' a different order from this method's parameters.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Returns the database representation of the field indicated with the field index passed in</summary>
		''' <param name="fieldIndex">Index of the field to get the database representation of</param>
		''' <param name="aggregateToApply">the aggregate function to apply to the field before selecting it. Used for formulating aggregate queries, for example: SELECT MAX(fieldname) FROM .... If None is specified, no function is applied.</param>
		''' <returns>The database representation of the field indicated by the fieldindex.</returns>
		Public Function GetScalar( _
					ByVal fieldIndex As MiscellaneousRevenueFieldIndex, _
					ByVal aggregateToApply As AggregateFunction) As Object
			' There is no filter, so the aggregate covers every row of the entity's table.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns the database representation of the field indicated with the field index passed in. Applies the expression specified to the field</summary>
		''' <param name="fieldIndex">Index of the field to get the database representation of</param>
		''' <param name="expressionToExecute">The expression to apply to the field.</param>
		''' <param name="aggregateToApply">the aggregate function to apply to the field before selecting it. Used for formulating aggregate queries, for example: SELECT MAX(fieldname) FROM .... If None is specified, no function is applied.</param>
		''' <returns>The database representation of the field indicated by the fieldindex.</returns>
		Public Function GetScalar( _
					ByVal fieldIndex As MiscellaneousRevenueFieldIndex, _
					ByVal expressionToExecute As IExpression, _
					ByVal aggregateToApply As AggregateFunction) As Object
			' The expression is applied to the field, with no filter, relations or grouping.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns the database representation of the field indicated with the field index passed in. Applies the expression specified to the field</summary>
		''' <param name="fieldIndex">Index of the field to get the database representation of</param>
		''' <param name="expressionToExecute">The expression to apply to the field.</param>
		''' <param name="aggregateToApply">the aggregate function to apply to the field before selecting it. Used for formulating aggregate queries, for example: SELECT MAX(fieldname) FROM .... If None is specified, no function is applied.</param>
		''' <param name="Filter">Predicate to filter the entities to retrieve.</param>
		''' <returns>The database representation of the field indicated by the fieldindex.</returns>
		Public Function GetScalar( _
					ByVal fieldIndex As MiscellaneousRevenueFieldIndex, _
					ByVal expressionToExecute As IExpression, _
					ByVal aggregateToApply As AggregateFunction, _
					ByVal Filter As IPredicate) As Object
			' No relations are given, so the filter cannot rely on joins to related entities.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Returns the database representation of the field indicated with the field index passed in.</summary>
		''' <param name="fieldIndex">Index of the field to get the database representation of</param>
		''' <param name="expressionToExecute">The expression to apply to the field.</param>
		''' <param name="aggregateToApply">the aggregate function to apply to the field before selecting it. Used for formulating aggregate queries, for example: SELECT MAX(fieldname) FROM .... If None is specified, no function is applied.</param>
		''' <param name="Filter">Predicate to filter the entities to retrieve.</param>
		''' <param name="groupByClause">GROUP BY clause.</param>
		''' <returns>The database representation of the field indicated by the fieldindex.</returns>
		Public Function GetScalar( _
					ByVal fieldIndex As MiscellaneousRevenueFieldIndex, _
					ByVal expressionToExecute As IExpression, _
					ByVal aggregateToApply As AggregateFunction, _
					ByVal Filter As IPredicate, _
					ByVal groupByClause As IGroupByCollection) As Object
			' Relations stay Nothing even with grouping. Use the full overload when the filter or
			' the grouping needs joins.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Returns the database representation of the field indicated with the field index passed in.</summary>
		''' <param name="fieldIndex">Index of the field to get the database representation of</param>
		''' <param name="expressionToExecute">The expression to apply to the field.</param>
		''' <param name="aggregateToApply">the aggregate function to apply to the field before selecting it. Used for formulating aggregate queries, for example: SELECT MAX(fieldname) FROM .... If None is specified, no function is applied.</param>
		''' <param name="Filter">Predicate to filter the entities to retrieve.</param>
		''' <param name="relations">Collection containing all relations used in the predicate. This is required to build a correct join-construct.</param>
		''' <param name="groupByClause">GROUP BY clause.</param>
		''' <returns>The database representation of the field indicated by the fieldindex.</returns>
		Public Overridable Function GetScalar( _
					ByVal fieldIndex As MiscellaneousRevenueFieldIndex, _
					ByVal expressionToExecute As IExpression, _
					ByVal aggregateToApply As AggregateFunction, _
					ByVal Filter As IPredicate, _
					ByVal relations As IRelationCollection, _
					ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set, so the query selects exactly this one column.
			Dim toReturn As EntityFields = New EntityFields(1)
			toReturn(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression replaces the field's own expression only when the caller
			' gives one. A field created without an expression just takes the argument, which may
			' be Nothing.
			If toReturn(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				toReturn(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. A field created with Sum keeps Sum when the caller
			' passes None, and becomes Count when the caller passes Count. A field created with
			' None takes whatever the caller passes.
			If toReturn(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				toReturn(0).AggregateFunctionToApply = aggregateToApply
			End If
			' MyBase.Transaction runs the scalar query inside the collection's transaction when
			' one is set.
			Dim dao As MiscellaneousRevenueDAO = DAOFactory.CreateMiscellaneousRevenueDAO()
			Return dao.GetScalar(toReturn, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates and returns a new data access object for this type of collection entity. </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class obtains its DAO through this override, so it must return the DAO that
			' matches MiscellaneousRevenueEntity.
			Return DAOFactory.CreateMiscellaneousRevenueDAO()
		End Function

		''' <summary>Creates and returns a new transaction object which will use the isolationlevel and name specified</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>Newly created Transaction object</returns>
		Protected Overrides Function CreateTransaction( _
				ByVal levelOfIsolation As IsolationLevel, _
				ByVal name As String) As ITransaction
			' The isolation level and name are handed to the DAL's own Transaction type unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
