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
	''' <summary>DAO class for the table "EmployeeDeduction". It will perform database specific retrieval and persistence actions for EmployeeDeductionEntity objects.</summary>
	Public Class EmployeeDeductionDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' This constructor uses the Access dynamic query engine with no inheritance hierarchy.
			' Entities come from EmployeeDeductionEntityFactory unless a fetch sets another
			' factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeeDeductionEntity", New EmployeeDeductionEntityFactory())
		End Sub
	
		''' <summary>CTor</summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Being Friend, this constructor lets code in this assembly supply its own query
			' engine, inheritance info or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
	
		''' <summary>Retrieves in the passed in collection the entities found in the database, directed by the filter, the sort expressions and the foreign key entities specified.</summary>
		''' <param name="containingTransaction">Transaction object to use for transactional stuff</param>
		''' <param name="collectionToFill">Collection to fill with the entities fetched.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If the amount of items returned has to be limited, specifiy a positive value, otherwise all items will be returned. When not all items are returned, subsequent page numbers are not accessible.</param>
		''' <param name="sortClauses">Criteria to sort the resultset of the query on. For more information, see the class SortExpression. If no sort clauses are specified the resultset will be returned in random order.</param>
		''' <param name="entityFactoryToUse">Factory to create new entities which are returned by the query.</param>
		''' <param name="Filter">A predicate expression which should evaluate to a bool value. The filter clauses are used in the where part of the query, so the root of an expression has to be a predicate which should evaluate to true or false (e.g. ((2=1)AND(FirstName="John"))). For more information see the class PredicateExpression.</param>
		''' <param name="currencyInstance">FK CurrencyEntity persistent object which has to be set on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeInstance">FK EmployeeEntity persistent object which has to be set on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeDeductionTypeInstance">FK EmployeeDeductionTypeEntity persistent object which has to be set on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="pageNumber">(optional) In combination with the page size, the fetch operation is returned which is physically limited to the page size. The page number defines which page to return. If set to NULL, the first page is returned.</param>
		''' <param name="pageSize">(optional) In combination with the page number, the fetch operation is returned which is physically limited to the page size. If set to NULL, the entire resultset is returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, _
		                         Filter As IPredicateExpression, currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity, pageNumber As Integer, _
		                         pageSize As Integer) As Boolean

			' The factory is set on the DAO before the base fetch creates the returned entities
			' with it. It stays set on this instance after the call.
			Me.EntityFactoryToUse = entityFactoryToUse
			' A fresh fields set for EmployeeDeduction supplies the columns that the foreign-key
			' predicates compare against.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionEntity)
			' An instance that is Nothing adds no predicate. If all three are Nothing and Filter
			' is Nothing too, the fetch is narrowed only by paging and maxNumberOfItemsToReturn.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeDeductionTypeInstance, fieldsToReturn)
			' The caller's Filter is appended with AND after the foreign-key predicates, so it can
			' only narrow the result. For example, currency c, employee e and Filter F give
			' (StrCurrencyId = c AND StrEmployeeId = e) AND (F).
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


		''' <summary>Deletes entities which are referenced to the entity objects specified through its relations. References to currencyInstance, employeeInstance, employeeDeductionTypeInstance. Calls DeleteMulti with the filter parameter set to an implementation of IPredicateExpression, holding the proper predicates. This is done to prevent ambiguity in naming conventions.</summary>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="currencyInstance">FK CurrencyEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeInstance">FK EmployeeEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeDeductionTypeInstance">FK EmployeeDeductionTypeEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <returns>Amount of entities affected</returns>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionEntity)
			' If all three instances are Nothing, the filter holds no predicates, and the delete
			' is not limited to any currency, employee or deduction type.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeDeductionTypeInstance, fieldsToReturn)

			' Returns the number of rows deleted, which is zero when none match.
			' containingTransaction may be Nothing.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function


		''' <summary>Updates entities directly in the persistent storage, based on field values in the passed in entityWithNewValues parameter. Only fields changed in the passed in entity will be updated. References to currencyInstance, employeeInstance, employeeDeductionTypeInstance. Calls UpdateMulti with the filter parameter set to an implementation of IPredicateExpression, holding the proper predicates. This is done to prevent ambiguity in naming conventions.</summary>
		''' <param name="entityWithNewValues">The entity containing the new values plus the updated fields flags.</param>
		''' <param name="containingTransaction">The transaction object to use, or null.</param>
		''' <param name="currencyInstance">FK CurrencyEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeInstance">FK EmployeeEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <param name="employeeDeductionTypeInstance">FK EmployeeDeductionTypeEntity persistent object which is the first referenced object on resulting EmployeeDeductionEntity objects.</param>
		''' <returns>Amount of entities affected</returns>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionEntity)
			' The filter rules are the same as in DeleteMulti. Only the fields flagged as changed
			' in entityWithNewValues are written, to every row the filter matches.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeDeductionTypeInstance, fieldsToReturn)

			' Returns the number of rows updated, which is zero when none match.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function

		''' <summary>Determines which connection to use for the actual query to execute. First inspects the passed in transaction, if no connection inside, a new one is created based on the connectionstring and passed in. Otherwise the connection has to be made based on general settings.</summary>
		''' <param name="transactionToUse">Transaction to examine.</param>
		''' <returns>Connection to use for actual query execution.</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connection selection is left to DbUtils, so both DAOs follow the same rule for
			' transactional and standalone queries.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter object</summary>
		''' <returns>New DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is created by DbUtils, so it matches the connections DbUtils provides.
			Return DbUtils.CreateDataAdapter()
		End Function


		''' <summary>Creates a new IPredicateExpression holding filter predicates for Relations which point to foreign keys in the same table(s). It uses the passed in entities to extract the foreign key values to use.</summary>
		''' <param name="currencyInstance">FK CurrencyEntity persistent object which is used to obtain the FK value(s) from.</param>
		''' <param name="employeeInstance">FK EmployeeEntity persistent object which is used to obtain the FK value(s) from.</param>
		''' <param name="employeeDeductionTypeInstance">FK EmployeeDeductionTypeEntity persistent object which is used to obtain the FK value(s) from.</param>
		''' <param name="fieldsToReturn">The fields to return in the query</param>
		''' <returns>Filterclauses containing filter predicates for fetching related data using foreign keys on resulting EmployeeDeductionEntity objects.</returns>
		Private Function CreateFilterUsingForeignKeys(currencyInstance As IEntity, employeeInstance As IEntity, employeeDeductionTypeInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			' Predicates added with Add are combined with AND. The expression stays empty when no
			' instance is passed.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If currencyInstance IsNot Nothing Then
				' The cast throws InvalidCastException unless currencyInstance is a
				' CurrencyEntity. The key is read as a string when the predicate is built, so
				' later changes to the entity do not alter this filter.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeDeductionFieldIndex.StrCurrencyId), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If employeeInstance IsNot Nothing Then
				' The same rule applies for EmployeeEntity. The predicates are joined with AND, so
				' a row must match every instance passed.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeDeductionFieldIndex.StrEmployeeId), ComparisonOperator.Equal, CType(employeeInstance, EmployeeEntity).StrEmployeeId))
			End If
			If employeeDeductionTypeInstance IsNot Nothing Then
				' The same rule applies for EmployeeDeductionTypeEntity. The cast throws if
				' another entity type is passed.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId), ComparisonOperator.Equal, CType(employeeDeductionTypeInstance, EmployeeDeductionTypeEntity).StrEmployeeDeductionTypeId))
			End If

			' This may be an empty expression, which applies no foreign-key restriction.
			Return toReturn
		End Function
	End Class
End Namespace
