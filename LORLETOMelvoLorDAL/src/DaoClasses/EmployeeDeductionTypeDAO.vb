Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for the table "EmployeeDeductionType". It will perform database specific retrieval and persistence actions for EmployeeDeductionTypeEntity objects.</summary>
	Public Class EmployeeDeductionTypeDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' This constructor uses the Access dynamic query engine with no inheritance hierarchy.
			' Entities come from EmployeeDeductionTypeEntityFactory unless a fetch sets another
			' factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeeDeductionTypeEntity", New EmployeeDeductionTypeEntityFactory())
		End Sub
	
		''' <summary>CTor</summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Being Friend, this constructor lets code in this assembly supply its own query
			' engine, inheritance info or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		''' <summary>Retrieves in the passed in collection the entities found in the database, directed by the filter, the sort expressions and the foreign key entity specified.</summary>
		''' <param name="containingTransaction">Transaction object to use for transactional stuff</param>
		''' <param name="collectionToFill">Collection to fill with the entities fetched.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">Factory to create new entities which are returned by the query.</param>
		''' <param name="Filter">A predicate expression which should evaluate to a bool value. The filter clauses are used in the where part of the query, so the root of an expression has to be a predicate which should evaluate to true or false (e.g. ((2=1)AND(FirstName="John"))). For more information see the class PredicateExpression.</param>
		''' <param name="accountInstance">FK AccountEntity persistent object which has to be set on resulting EmployeeDeductionTypeEntity objects.</param>
		''' <param name="pageNumber">(optional) In combination with the page size, the fetch operation is returned which is physically limited to the page size. The page number defines which page to return. If set to NULL, the first page is returned.</param>
		''' <param name="pageSize">(optional) In combination with the page number, the fetch operation is returned which is physically limited to the page size. If set to NULL, the entire resultset is returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                         Filter As IPredicateExpression, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			' The factory is stored on the DAO before the fetch and remains set on this instance
			' afterwards.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			' If accountInstance is Nothing, no account predicate is added, and only Filter, if
			' any, narrows the fetch.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' Filter is ANDed after the account predicate. For example, account a and Filter F
			' give (StrAccountId = a) AND (F).
			If Filter IsNot Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If

			' Execute query
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, _
				Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a raw dataTable the entities found in the database, directed by the filter, sort expressions and relations specified.<br/><br/> If the relations specified in the relations lead to related entities, the fields of the related entity or entities are added to the datatable as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="selectFilter">A predicate expression which should evaluate to a bool value. The filter clauses are used in the where part of the query, so the root of an expression has to be a predicate which should evaluate to true or false (e.g. ((2=1)AND(FirstName="John"))). For more information see the class PredicateExpression.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">(optional) In combination with the page size, the fetch operation is returned which is physically limited to the page size. The page number defines which page to return. If set to NULL, the first page is returned.</param>
		''' <param name="pageSize">(optional) In combination with the page number, the fetch operation is returned which is physically limited to the page size. If set to NULL, the entire resultset is returned.</param>
		''' <returns>The DataTable with the rows requested.</returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, _
		                                                pageSize As Integer) As DataTable
			' The call passes straight through. Relations that lead to other entities add their
			' columns to the returned table.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a entitycollection all entities of type 'EmployeeDeductionTypeEntity' which are related to the passed in CurrencyEntities through the relation 'EmployeeDeduction_'</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the related entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use for creating new entity objects</param>
		''' <param name="currencyInstance">Instance of entity of type 'CurrencyEntity' to use as context for retrieving EmployeeDeductionTypeEntity objects</param>
		''' <param name="pageNumber">In combination with the page size, the fetch operation is returned which is physically limited to the page size. The page number defines which page to return. If set to NULL, the first page is returned.</param>
		''' <param name="pageSize">In combination with the page number, the fetch operation is returned which is physically limited to the page size. If set to NULL, the entire resultset is returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeDeduction(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                                                                    currencyInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			' These relations form the join path Type to EmployeeDeduction to Currency, which the
			' Currency filter below depends on.
			Dim relations As RelationCollection = New RelationCollection()
			' Order matters here. This relation introduces the alias "EmployeeDeduction_" that the
			' next relation starts from, so it has to be added first.
			relations.Add(EmployeeDeductionTypeEntityBase.Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_")
			' The start alias has to repeat "EmployeeDeduction_" exactly as given above, so that
			' this join leads out of the aliased deduction table. The end alias is left empty so
			' that Currency keeps no alias and matches the filter field below.
			relations.Add(EmployeeDeductionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeDeduction_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' No value argument is given, so the predicate compares Currency.StrCurrencyId with
			' the value currently held in that field of currencyInstance. currencyInstance is
			' dereferenced here and must not be Nothing. The field belongs to the Currency table,
			' which is joined without an alias, so it needs no alias either.
			filterToUse.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

			' A type is matched through its deduction rows. Only types with at least one deduction
			' in the given currency can satisfy the filter. Unlike the foreign-key GetMulti,
			' entityFactoryToUse is passed for this call only and is not stored on the DAO.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in a entitycollection all entities of type 'EmployeeDeductionTypeEntity' which are related to the passed in CurrencyEntities through the relation 'EmployeeDeduction_'</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the related entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use for creating new entity objects</param>
		''' <param name="currencyInstance">Instance of entity of type 'CurrencyEntity' to use as context for retrieving EmployeeDeductionTypeEntity objects</param>
		''' <param name="prefetchPathToUse">The paths of related entities to prefetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeDeduction(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                                                                    currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(EmployeeDeductionTypeEntityBase.Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_")
			' The start alias must equal the one given above, and Currency stays unaliased for the
			' filter.
			relations.Add(EmployeeDeductionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeDeduction_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' currencyInstance must not be Nothing. Its current StrCurrencyId value is the one
			' compared.
			filterToUse.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

			' The join and the filter are the same as in the paged overload. This one takes a
			' prefetch path and no page arguments, so no paging is applied and only
			' maxNumberOfItemsToReturn limits the set. Related entities along prefetchPathToUse
			' are loaded with the result.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a entitycollection all entities of type 'EmployeeDeductionTypeEntity' which are related to the passed in EmployeeEntities through the relation 'EmployeeDeduction_'</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the related entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use for creating new entity objects</param>
		''' <param name="employeeInstance">Instance of entity of type 'EmployeeEntity' to use as context for retrieving EmployeeDeductionTypeEntity objects</param>
		''' <param name="pageNumber">In combination with the page size, the fetch operation is returned which is physically limited to the page size. The page number defines which page to return. If set to NULL, the first page is returned.</param>
		''' <param name="pageSize">In combination with the page number, the fetch operation is returned which is physically limited to the page size. If set to NULL, the entire resultset is returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeDeduction(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                                                                    employeeInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' This must come before the Employee relation, because it defines the alias that
			' relation starts from.
			relations.Add(EmployeeDeductionTypeEntityBase.Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_")
			' The join starts from the "EmployeeDeduction_" alias and leaves Employee unaliased,
			' so the filter field taken from an EmployeeEntity resolves to it. Only types with at
			' least one deduction for that employee can match.
			relations.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' employeeInstance must not be Nothing. The value currently in its StrEmployeeId field
			' is compared against the unaliased Employee table joined below.
			filterToUse.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			' Paging and sorting are handled by the base fetch. The factory applies to this call
			' only.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in a entitycollection all entities of type 'EmployeeDeductionTypeEntity' which are related to the passed in EmployeeEntities through the relation 'EmployeeDeduction_'</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="collectionToFill">EntityCollection to fill with the related entities found in the database</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">The entityFactory to use for creating new entity objects</param>
		''' <param name="employeeInstance">Instance of entity of type 'EmployeeEntity' to use as context for retrieving EmployeeDeductionTypeEntity objects</param>
		''' <param name="prefetchPathToUse">The paths of related entities to prefetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeDeduction(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                                                                    employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(EmployeeDeductionTypeEntityBase.Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_")
			' The start alias must equal the one given above. Employee stays unaliased so that the
			' filter field resolves.
			relations.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' employeeInstance must not be Nothing here either. Its current StrEmployeeId value is
			' the one compared.
			filterToUse.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

			' Prefetch path instead of paging: only maxNumberOfItemsToReturn limits the set.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)
		End Function


		''' <summary>Deletes entities which are referenced to the entity objects specified through its relations. References to accountInstance. Calls DeleteMulti with the filter parameter set to an implementation of IPredicateExpression, holding the proper predicates. This is done to prevent ambiguity in naming conventions.</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="accountInstance">FK AccountEntity persistent object which is the first referenced object on resulting EmployeeDeductionTypeEntity objects.</param>
		''' <returns>Amount of entities affected</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, accountInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			' If accountInstance is Nothing, the filter holds no predicates, and the delete is not
			' limited to any account.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

			' Returns the number of rows deleted, which is zero when none match.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function


		''' <summary>Updates entities directly in the persistent storage, based on field values in the passed in entityWithNewValues parameter. Only fields changed in the passed in entity will be updated. References to accountInstance. Calls UpdateMulti with the filter parameter set to an implementation of IPredicateExpression, holding the proper predicates. This is done to prevent ambiguity in naming conventions.</summary>
		''' <param name="entityWithNewValues">The entity containing the new values plus the updated fields flags.</param>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="accountInstance">FK AccountEntity persistent object which is the first referenced object on resulting EmployeeDeductionTypeEntity objects.</param>
		''' <returns>Amount of entities affected</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, accountInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
			' The same rule as DeleteMulti applies. If accountInstance is Nothing, every row is a
			' target, and only the changed fields of entityWithNewValues are written.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

			' Returns the number of rows updated, which is zero when none match.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function

		''' <summary>Determines which connection to use for the actual query to execute. First inspects the passed in transaction, if no connection inside, a new one is created based on the connectionstring and passed in. Otherwise the connection has to be made based on general settings.</summary>
		''' <param name="transactionToUse">Transaction to examine.</param>
		''' <returns>Connection to use for actual query execution.</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connection selection is left to DbUtils, the same as for the EmployeeDeduction DAO.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter object</summary>
		''' <returns>New DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is created by DbUtils, so it matches the connections DbUtils provides.
			Return DbUtils.CreateDataAdapter()
		End Function


		''' <summary>Creates a new IPredicateExpression holding filter predicates for Relations which point to foreign keys in the same table(s). It uses the passed in entities to extract the foreign key values to use.</summary>
		''' <param name="accountInstance">FK AccountEntity persistent object which is used to obtain the FK value(s) from.</param>
		''' <param name="fieldsToReturn">The fields to return in the query</param>
		''' <returns>Filterclauses containing filter predicates for fetching related data using foreign keys on resulting EmployeeDeductionTypeEntity objects.</returns>
		Private Function CreateFilterUsingForeignKeys(accountInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			' The expression stays empty when accountInstance is Nothing.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' The cast throws InvalidCastException unless accountInstance is an AccountEntity.
				' StrAccountId is read once, when the predicate is built.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeDeductionTypeFieldIndex.StrAccountId), ComparisonOperator.Equal, CType(accountInstance, AccountEntity).StrAccountId))
			End If

			' This may be an empty expression, which applies no account restriction.
			Return toReturn
		End Function
	End Class
End Namespace
