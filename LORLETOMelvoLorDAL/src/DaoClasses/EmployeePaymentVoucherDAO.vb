Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace DaoClasses
	''' <summary>DAO class for the table based EmployeePaymentVoucher. It will perform database actions like fetching the entity from the persistent storage</summary>
	Public Class EmployeePaymentVoucherDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
		
		''' <summary>CTor</summary>
		Public Sub New()
			' The parameterless constructor always uses the Access query engine and no inheritance
			' hierarchy, and it builds EmployeePaymentVoucherEntity instances through their own
			' factory.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeePaymentVoucherEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory())
		End Sub
		
		''' <summary>CTor</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' This overload lets code in the same assembly supply a different query engine,
			' inheritance provider or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		#Region "Generated DAO menu code"
				
		''' <summary>Retrieves in a CollectionClass of type parameter 'collectionToFill' all EntityClassParam instances which are related via the corresponding relations, optionally limiting the amount of rows returned. notice that if you want to use paging and use prefetch paths, supply a PrefetchPath object with the SetMainTableCountQueryToUse called on it with a query that will result in a count query returning the number of unique elements in the main table of the fetch operation</summary>
		''' <param name="containingTransaction">A transaction object which is controlling the current transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entities to fetch using the specified filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset, if a sorted resultset is required. Pass Nothing / null if no sorting is required.</param>
		''' <param name="entityFactoryToUse">The entity factory which will produce a new EmployeePaymentVoucherEntity entity instance which is needed to gather the entities
		''' specified through the relations by the caller. Not the entity to use to specify the filter!</param>
		''' <param name="Filter">PredicateExpression to limit the save query to a subset of the total resultset, or Null if no limits are needed</param>
		''' <param name="accountChequeInstance">instance of an AccountChequeEntity object, to use to filter the resultset. Only entities of type AccountChequeEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="bankAccountInstance">instance of an BankAccountEntity object, to use to filter the resultset. Only entities of type BankAccountEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="cashAccountInstance">instance of an CashAccountEntity object, to use to filter the resultset. Only entities of type CashAccountEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="currencyInstance">instance of an CurrencyEntity object, to use to filter the resultset. Only entities of type CurrencyEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="employeeInstance">instance of an EmployeeEntity object, to use to filter the resultset. Only entities of type EmployeeEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="employeePurposeInstance">instance of an EmployeePurposeEntity object, to use to filter the resultset. Only entities of type EmployeePurposeEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="paymentTypeInstance">instance of an PaymentTypeEntity object, to use to filter the resultset. Only entities of type PaymentTypeEntity and its inheritors
		''' can be supplied. If this parameter is empty / Nothing / null, the entity will not be used to filter the resultset</param>
		''' <param name="pageNumber">The page to show, when getting a page, otherwise ignored</param>
		''' <param name="pageSize">The page size of the page to get. When 0 is supplied, no paging is used.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Retrieves all related entity instances using the relations specified through the 'relationFilters'.
		''' It uses a life entity instance (entity of type 'T') which is joined using an outer join on the target SQL statement/table.<br/><br/>
		''' The filter objects supplied into the various "...Instance" parameters, e.g. "myCustomer" will act as instances which have to be related
		''' to the entities in the result set. For example, if "myCustomer" is supplied to the customerInstance parameter, all returned
		''' entity objects will be related to "myCustomer", through the "Customer" relation. If the supplied instance (such as "myCustomer") is a new entity and thus has
		''' no PK, the entity is ignored.</remarks>
		Public Function GetMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This sets the factory on the DAO instance itself, so the factory from the last
			' GetMulti call stays in effect for any later use of the same instance.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeePaymentVoucherEntity)
			' The foreign key filter is built first so that the caller's Filter can be appended to
			' it. With no instances and no Filter, every row is returned, limited only by
			' maxNumberOfItemsToReturn and paging.
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fieldsToReturn)
			'add the passed in filter to the filter created using the FKs
			If Filter IsNot Nothing Then
				' The caller's Filter is combined with And and can only narrow the result set. It
				' cannot widen the result beyond the foreign key matches.
				selectFilter.AddWithAnd(Filter)			
			End If
			' A pageSize of 0 turns paging off, and pageNumber is then ignored.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)

		End Function

		''' <summary>Gets a DataTable with entities that match filter and relations specified using paging.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The filter, relations, sorting and paging go to the base class unchanged, without
			' the foreign key filtering applied by GetMulti.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		Public Function DeleteMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			
			fieldsToReturn = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeePaymentVoucherEntity)
			' With every instance Nothing, the filter is empty and the delete applies to all
			' voucher rows.
			selectFilter = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fieldsToReturn)
			' The returned Integer is the count of rows the delete affected, so 0 means nothing
			' matched.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
			
		End Function

		Public Function UpdateMulti(ByVal entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeePaymentVoucherEntity)
			' The same foreign key rules as for the fetch decide which rows change, and
			' all-Nothing instances select every row.
			Dim updateFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fieldsToReturn)
			' The new values in entityWithNewValues are written to every row that matches
			' updateFilter, not to a single voucher.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, updateFilter)
		End Function
		
		#End Region		
		
		#Region "Class Overrides"
		''' <summary>Determines which connection to use and returns it. If a transaction object is passed in, its connection is used instead of a connection from the connectionpool.</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		''' <returns>the IDbConnection instance to use for the action to perform</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils, so actions run inside a passed
			' transaction share its connection.
			return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Creates the DataAdapter object to use with this DAO class. </summary>
		''' <returns>the DataAdapter to use with this DAO class</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' The adapter comes from DbUtils so that it matches the connection type DbUtils hands
			' out.
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function	
		#End Region
		
		#Region "Custom DAO code"
		''' <summary>Creates a filter using the foreign keys of the entities passed in.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' Each non-Nothing instance adds one equality predicate, and Add joins them with And,
			' so every supplied instance must match. When all instances are Nothing, the
			' expression stays empty and matches every row of the table, for fetch, delete and
			' update alike.
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			If accountChequeInstance IsNot Nothing Then
				' The field indexes (10, 13, 14, 6, 4, 5, 2) are positions in the
				' EmployeePaymentVoucherEntity field list built by EntityFieldsFactory, so
				' reordering or inserting fields in that entity silently points these predicates
				' at the wrong columns.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(10), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(accountChequeInstance,LORLETO.MelvoLor.DAL.EntityClasses.AccountChequeEntity).StrChequeId))
			End If
			If bankAccountInstance IsNot Nothing Then
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(13), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(bankAccountInstance,LORLETO.MelvoLor.DAL.EntityClasses.BankAccountEntity).StrBankAccountId))
			End If
			If cashAccountInstance IsNot Nothing Then
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(14), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(cashAccountInstance,LORLETO.MelvoLor.DAL.EntityClasses.CashAccountEntity).StrCashAccountId))
			End If
			If currencyInstance IsNot Nothing Then
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(6), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(currencyInstance,LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntity).StrCurrencyId))
			End If
			If employeeInstance IsNot Nothing Then
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(4), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(employeeInstance,LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntity).StrEmployeeId))
			End If
			If employeePurposeInstance IsNot Nothing Then
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(5), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(employeePurposeInstance,LORLETO.MelvoLor.DAL.EntityClasses.EmployeePurposeEntity).StrEmployeePurposeId))
			End If
			If paymentTypeInstance IsNot Nothing Then
				' The payment type is matched on an integer key while the other relations are
				' matched on string keys, so the value type here must follow IntPaymentTypeId.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(paymentTypeInstance,LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntity).IntPaymentTypeId))
			End If
			Return toReturn
		End Function
		#End Region
	End Class
End Namespace
