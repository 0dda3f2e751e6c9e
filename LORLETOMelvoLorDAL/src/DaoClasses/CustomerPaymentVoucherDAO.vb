Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
	''' <summary>DAO class for the Entity CustomerPaymentVoucherEntity</summary>
	Public Class CustomerPaymentVoucherDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Binds the Access dynamic query engine and no inheritance hierarchy, so this DAO
			' builds its SQL through the Access engine and creates entities through the voucher
			' factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "CustomerPaymentVoucherEntity", New CustomerPaymentVoucherEntityFactory)
		End Sub

		''' <summary>CTor. Used for inheritance hierarchies</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets code in this assembly supply its own inheritance provider, query engine and
			' factory instead of the Access defaults bound by the public constructor.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Gets a fully filled collection of entities of type Entity and will return them as an EntityCollection instance.</summary>
		''' <param name="containingTransaction">The transaction the retrieval operation should run in. This can be a null reference</param>
		''' <param name="collectionToFill">collection which should be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="entityFactoryToUse">A factory of the type of the collection, which contains the knowledge how to create a new collection instance. If the EntityFactory property is set, you can pass null here instead.</param>
		''' <param name="Filter">Optional filter for the retrieval. Make sure the filter only targets entities of type Entity or subtypes thereof.</param>
		''' <param name="accountChequeInstance">If the entity's StrChequeId is set, and this function requires an instance for filtering or fetching, set AccountChequeInstance to this instance. If not required, you can pass null.</param>
		''' <param name="bankAccountInstance">Same as AccountChequeInstance, but now for StrBankAccountId</param>
		''' <param name="cashAccountInstance">Same as AccountChequeInstance, but now for StrCashAccountId</param>
		''' <param name="currencyInstance">Same as AccountChequeInstance, but now for StrCurrencyId</param>
		''' <param name="customerInstance">Same as AccountChequeInstance, but now for StrCustomerId</param>
		''' <param name="paymentTypeInstance">Same as AccountChequeInstance, but now for IntPaymentTypeId</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is set on the base rather than passed to the fetch, so it has to be in
			' place before PerformGetMultiAction runs. Passing Nothing replaces any factory set
			' earlier on this instance.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerPaymentVoucherEntity)
			' Foreign-key predicates are built first. Each instance that is Nothing adds no
			' predicate, so with all six Nothing the filter starts empty.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, aSelectFields)
			' The caller's filter is joined with And, so it can only narrow the foreign-key match,
			' never widen it.
			If Filter IsNot Nothing Then
				aFilter.AddWithAnd(Filter)
			End If
			' Only sorting, the item limit and paging shape the query beyond aFilter. A
			' maxNumberOfItemsToReturn of 0 returns every matching voucher.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, aFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a DataTable the requested fields of the entity.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 is specified, all items which qualify based on the filter will be returned.</param>
		''' <param name="sortClauses">The order in which the items have to be returned. Pass a null reference to skip sorting.</param>
		''' <param name="selectFilter">Optional filter for the retrieval. Make sure the filter only targets entities of type CustomerPaymentVoucherEntity or subtypes thereof.</param>
		''' <param name="relations">A collection of relations that are to be used to retrieve related data</param>
		''' <param name="pageNumber">To control paging of the resultset, page number to retrieve</param>
		''' <param name="pageSize">To control paging of the resultset, the max number of entities to retrieve per page</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Unlike GetMulti, this adds no foreign-key predicates, so selectFilter and relations
			' alone decide which rows come back.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes entities of type 'CustomerPaymentVoucherEntity' filtered on the given related entities</summary>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be deleted. If there is no transaction involved, pass a null reference</param>
		''' <param name="accountChequeInstance">AccountChequeEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <param name="currencyInstance">CurrencyEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <param name="customerInstance">CustomerEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the CustomerPaymentVoucherEntity to delete</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer

			Dim aFilter As IPredicateExpression
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerPaymentVoucherEntity)
			' With every instance Nothing, aFilter holds no predicates, so the delete is not
			' narrowed by any foreign key. Pass at least one instance to limit which vouchers are
			' removed.
			aFilter = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, aSelectFields)
			Return MyBase.DeleteMulti(containingTransaction, aFilter)
		End Function

		''' <summary>Updates entities of type 'CustomerPaymentVoucherEntity' directly in the database, filtered on the given related entities</summary>
		''' <param name="entityWithNewValues">Entity with the new values for the entities to update.</param>
		''' <param name="containingTransaction">A transaction object which contains the connection to the database in which the entity has to be updated. If there is no transaction involved, pass a null reference</param>
		''' <param name="accountChequeInstance">AccountChequeEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <param name="bankAccountInstance">BankAccountEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <param name="cashAccountInstance">CashAccountEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <param name="currencyInstance">CurrencyEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <param name="customerInstance">CustomerEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the CustomerPaymentVoucherEntity to update</param>
		''' <returns>Amount of entities which were affected by this call</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			' Filter on FK fields 
			Dim aSelectFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerPaymentVoucherEntity)
			' Same rule as the delete: the instances given are combined with And, and passing none
			' leaves the update not narrowed by any foreign key.
			Dim aFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, aSelectFields)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, aFilter)
		End Function

		''' <summary>Determines the connection to use based on the transaction to use. It's the transaction object or the projection connection.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils; this DAO adds no rule of its own.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function


		''' <summary>Creates a new DataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As Common.DbDataAdapter
			' Delegated to DbUtils for the same reason as the connection.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		''' <param name="accountChequeInstance">AccountChequeEntity instance to use as a filter, or Nothing</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter, or Nothing</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter, or Nothing</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter, or Nothing</param>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter, or Nothing</param>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter, or Nothing</param>
		''' <param name="fieldsToReturn">IEntityFields implementation which forms the definition of the fieldset of the target entity.</param>
		''' <returns>A ready to use PredicateExpression based on the passed in foreign key value holders.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' A new expression on every call, so the caller's Filter that GetMulti adds to it
			' never carries over into a later call.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Each non-Nothing instance adds one equality predicate. Add joins them with And, so a
			' voucher must match every instance given.
			If accountChequeInstance IsNot Nothing Then
				' The index is a position in the voucher's field set. If the entity's field order
				' changes, every index here must follow, or the compare hits another column. CType
				' throws InvalidCastException when an instance of a different entity type is
				' passed.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(9), ComparisonOperator.Equal, CType(accountChequeInstance, AccountChequeEntity).StrChequeId))
			End If
			If bankAccountInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, CType(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			End If
			If cashAccountInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(13), ComparisonOperator.Equal, CType(cashAccountInstance, CashAccountEntity).StrCashAccountId))
			End If
			If currencyInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If customerInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(customerInstance, CustomerEntity).StrCustomerId))
			End If
			If paymentTypeInstance IsNot Nothing Then
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, CType(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			End If
			' Returned even when it holds no predicates, so callers can add to it without checking
			' for Nothing.
			Return selectFilter
		End Function

		#Region "Included code"

		#End Region

	End Class
End Namespace
