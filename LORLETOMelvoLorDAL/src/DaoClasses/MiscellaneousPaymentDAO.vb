Imports System
Imports System.Data
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for the entity 'MiscellaneousPaymentEntity'. Used for database handling for that entity.</summary>
	Public Class MiscellaneousPaymentDAO
		Inherits DaoBase
	
		''' <summary>CTor, initializes a new instance of this class.</summary>
		Public Sub New()
			' Builds queries with the Access dynamic query engine, and the entity is in no
			' inheritance hierarchy. The name string must match the entity's registered name.
			Me.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "MiscellaneousPaymentEntity", New MiscellaneousPaymentEntityFactory())
		End Sub

		''' <summary>Used by the derived class (inheritance)</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Retrieves entities of type 'MiscellaneousPaymentEntity', using a relation of type 'n:1'</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="collectionToFill">IEntityCollection instance to put the fetched entities in. Has to be of the type MiscellaneousPaymentCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 or less, the governor setting of the persistence adapter will be used. If the governor forbids the query to run, a PersistenceAdapter.QueryWouldReturnTooMuchDataException will be thrown. When an SelectFilterBucket is specified, its MaxNumberOfItemsToReturn property is used instead of this parameter. </param>
		''' <param name="sortClauses">Sort clauses expression which defines the sort order of the rows to be returned. When an SelectFilterBucket is specified, its Sorter property is used instead of this parameter. If empty/null, no sorting is performed</param>
		''' <param name="entityFactoryToUse">Factory to use when creating a new instance of the entities to fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="accountChequeInstance"></param>
		''' <param name="bankAccountInstance"></param>
		''' <param name="cashAccountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="payeeInstance"></param>
		''' <param name="paymentTypeInstance"></param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This sets state on the DAO instance, so later fetches through the same instance keep
			' using this factory until it is set again.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
			' Each argument that is not Nothing adds one equality test, and the tests are joined
			' with AND. With all six Nothing the filter is empty and puts no limit on the rows.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, fieldsToReturn)

			' add extra filter if specified
			If Filter IsNot Nothing Then
				' The extra filter is joined with AND, so it can only narrow the foreign-key
				' match. With no instances given it is the only restriction.
				selectFilter.AddWithAnd(Filter)
			End If
			' No relations are passed, so Filter can test only fields of
			' MiscellaneousPaymentEntity. Paging uses pageNumber and pageSize as given.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Returns plain rows in a DataTable instead of entities. Joins come only from the
		''' relations argument, and selectFilter may test only fields those joins bring in.
		''' </summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves the MiscellaneousPaymentEntity objects which are related via MiscellaneousPaymentDetail to the passed in MiscellaneousExpenseEntity.</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="collectionToFill">IEntityCollection instance to put the fetched entities in. Has to be of the type MiscellaneousPaymentCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 or less, the governor setting of the persistence adapter will be used. If the governor forbids the query to run, a PersistenceAdapter.QueryWouldReturnTooMuchDataException will be thrown. When an SelectFilterBucket is specified, its MaxNumberOfItemsToReturn property is used instead of this parameter. </param>
		''' <param name="sortClauses">Sort clauses expression which defines the sort order of the rows to be returned. When an SelectFilterBucket is specified, its Sorter property is used instead of this parameter. If empty/null, no sorting is performed</param>
		''' <param name="entityFactoryToUse">Factory to use when creating a new instance of the entities to fetch.</param>
		''' <param name="miscellaneousExpenseInstance"></param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal miscellaneousExpenseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Aliases the detail entity so the next relation can start from this same alias
			' instead of adding a second join to the detail table.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentDetail_")
			' Starts at the detail alias and leaves the expense side unaliased. That lets the
			' unaliased expense field in the filter below match this join.
			relations.Add(MiscellaneousPaymentDetailEntityBase.Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' With no value argument, the predicate compares against the value currently held in
			' Fields(2) of the passed instance. If the instance is Nothing, this line throws
			' NullReferenceException.
			selectFilter.Add(New FieldCompareValuePredicate(miscellaneousExpenseInstance.Fields(2), ComparisonOperator.Equal))

			' Goes through the base overload that takes relations, so the expense filter is
			' applied across the payment-detail-expense join, one page at a time.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves the MiscellaneousPaymentEntity objects which are related via MiscellaneousPaymentDetail to the passed in MiscellaneousExpenseEntity.</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="collectionToFill">IEntityCollection instance to put the fetched entities in. Has to be of the type MiscellaneousPaymentCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 or less, the governor setting of the persistence adapter will be used. If the governor forbids the query to run, a PersistenceAdapter.QueryWouldReturnTooMuchDataException will be thrown. When an SelectFilterBucket is specified, its MaxNumberOfItemsToReturn property is used instead of this parameter. </param>
		''' <param name="sortClauses">Sort clauses expression which defines the sort order of the rows to be returned. When an SelectFilterBucket is specified, its Sorter property is used instead of this parameter. If empty/null, no sorting is performed</param>
		''' <param name="entityFactoryToUse">Factory to use when creating a new instance of the entities to fetch.</param>
		''' <param name="miscellaneousExpenseInstance"></param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal miscellaneousExpenseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(MiscellaneousPaymentEntityBase.Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentDetail_")
			relations.Add(MiscellaneousPaymentDetailEntityBase.Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Same comparison as the paged overload. The result depends on the value loaded in
			' Fields(2) of the passed instance when this line runs.
			selectFilter.Add(New FieldCompareValuePredicate(miscellaneousExpenseInstance.Fields(2), ComparisonOperator.Equal))

			' use override with prefetch path
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes entities of type 'MiscellaneousPaymentEntity' from the persistent storage using a predicate expression. Only entities which match the predicate expression given will be deleted.</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="accountChequeInstance"></param>
		''' <param name="bankAccountInstance"></param>
		''' <param name="cashAccountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="payeeInstance"></param>
		''' <param name="paymentTypeInstance"></param>
		''' <returns>the amount of rows affected</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
			' With every instance Nothing the filter is empty, so the delete covers every row of
			' the table.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, fieldsToReturn)

			' Deletes straight in the database without fetching the entities first. The return
			' value is the affected row count reported for the delete.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function

		''' <summary>Updates entities directly in the persistent storage, without first fetching them, modifying and saving them again. Entities are updated using the field values of the passed in entity and the filter predicate.</summary>
		''' <param name="entityWithNewValues">Entity which holds the new values and also the Primary Key or Unique key field values.</param>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query.</param>
		''' <param name="accountChequeInstance"></param>
		''' <param name="bankAccountInstance"></param>
		''' <param name="cashAccountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="payeeInstance"></param>
		''' <param name="paymentTypeInstance"></param>
		''' <returns>number of affected rows</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
			' Same rule as the delete: a filter built from all Nothing arguments matches every row
			' in the table.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, payeeInstance, paymentTypeInstance, fieldsToReturn)
			' Writes the field values of entityWithNewValues to every row that matches, without
			' loading those rows first.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary>Override of DetermineConnectionToUse</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Override of CreateDataAdapter</summary>
		''' <returns>Dataadapter created.</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return HelperClasses.DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' The indexes below are positions in the MiscellaneousPaymentEntity field list. If that
		''' field order changes, each test compares a different column. Each CType throws
		''' InvalidCastException when an instance is of another entity type.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal payeeInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If ( Not (accountChequeInstance) Is Nothing) Then
				' With currencyInstance and payeeInstance given and the rest Nothing, the result
				' is fieldsToReturn(4) = StrCurrencyId AND fieldsToReturn(8) = StrPayeeId.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(9), ComparisonOperator.Equal, CType(accountChequeInstance, AccountChequeEntity).StrChequeId))
			End If
			If ( Not (bankAccountInstance) Is Nothing) Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, CType(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			End If
			If ( Not (cashAccountInstance) Is Nothing) Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(13), ComparisonOperator.Equal, CType(cashAccountInstance, CashAccountEntity).StrCashAccountId))
			End If
			If ( Not (currencyInstance) Is Nothing) Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If ( Not (payeeInstance) Is Nothing) Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(8), ComparisonOperator.Equal, CType(payeeInstance, PayeeEntity).StrPayeeId))
			End If
			If ( Not (paymentTypeInstance) Is Nothing) Then
				' Payment type is matched on an integer id, while the other five keys are matched
				' on string ids.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, CType(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			End If
			' Callers add to this expression afterwards, so a new instance is built on every call
			' and none is shared between queries.
			Return toReturn
		End Function


	End Class
End Namespace
